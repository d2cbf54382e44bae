' Stand-in for the Flash player ActiveX control (AxShockwaveFlashObjects), a renderer that is not
' rebuilt here. It keeps the movie, its FlashVars and whether it plays, and draws them where the
' movie would show.
Namespace AxShockwaveFlashObjects
    Public Class AxShockwaveFlash
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private movieValue As String = ""
        Private flashVarsValue As String = ""
        Private playingValue As Boolean

        Public Property OcxState As AxHost.State

        Public Property Movie As String
            Get
                Return movieValue
            End Get
            Set(ByVal value As String)
                movieValue = value
                Invalidate()
            End Set
        End Property

        Public Property FlashVars As String
            Get
                Return flashVarsValue
            End Get
            Set(ByVal value As String)
                flashVarsValue = value
                Invalidate()
            End Set
        End Property

        Public Property Playing As Boolean
            Get
                Return playingValue
            End Get
            Set(ByVal value As Boolean)
                playingValue = value
                Invalidate()
            End Set
        End Property

        Public Sub Play()
            Playing = True
        End Sub

        Public Sub [Stop]()
            Playing = False
        End Sub

        ''' <summary>
        ''' The layer argument is ignored in this stub, which always replaces Movie and starts
        ''' playing. The Flash control loads the movie into the given level.
        ''' </summary>
        Public Sub LoadMovie(ByVal layer As Integer, ByVal url As String)
            Movie = url
            Play()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            e.Graphics.DrawString("Movie: " & Movie & vbCrLf & "FlashVars: " & FlashVars & vbCrLf & _
                                  If(Playing, "playing", "stopped"), Font, Brushes.White, 4, 4)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
