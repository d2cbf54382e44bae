' Stand-in for the Windows Media Player ActiveX control (AxWMPLib), a player that is not rebuilt
' here. It keeps its URL and whether it plays, and draws them where the video would show.
' Like a player, it cannot play a file that is not there.
Namespace AxWMPLib
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private urlValue As String = ""

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Ctlcontrols As New MediaControls(Me)
        Public Property Playing As Boolean

        Public Property URL As String
            Get
                Return urlValue
            End Get
            Set(ByVal value As String)
                urlValue = value
                Playing = False
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            e.Graphics.DrawString("URL: " & URL & vbCrLf & If(Playing, "playing", "stopped"), Font, Brushes.White, 4, 4)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Class MediaControls
            Private ReadOnly owner As AxWindowsMediaPlayer

            Friend Sub New(ByVal owner As AxWindowsMediaPlayer)
                Me.owner = owner
            End Sub

            Public Sub play()
                If Not IO.File.Exists(owner.URL) Then Throw New IO.FileNotFoundException("No media to play", owner.URL)
                owner.Playing = True
                owner.Invalidate()
            End Sub
        End Class
    End Class
End Namespace
