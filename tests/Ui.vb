' What the tests share: the program's default form instances, and message boxes, which are modal.
Friend Module Ui

    Friend ReadOnly Property Forms As Global.FlashPlayer.My.MyProject.MyForms
        Get
            Return Global.FlashPlayer.My.MyProject.Forms
        End Get
    End Property

    ' Runs the action; a message box that it shows is closed, and its text returned (Nothing if none).
    Friend Function MessageShownBy(ByVal action As Action) As String
        Dim text As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                    If box Is Nothing Then Return
                    text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                    box.Close()
                End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function
End Module
