''' <summary>
''' Runs the program's own startup and, on the first Idle event, checks that the startup form is
''' Form1 and that clicking each top menu item opens one window, comparing the open windows' titles
''' in order.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsForm1WhoseMenuOpensEachWindow()
        Dim mainForm As Form = Nothing
        Dim opened As String() = Nothing
        Dim fault As Exception = Nothing
        Dim onIdle As EventHandler = Nothing
        onIdle =
            Sub()
                ' The handler removes itself so it runs once; closing forms inside it would
                ' otherwise raise more Idle events into it.
                RemoveHandler Application.Idle, onIdle
                Try
                    mainForm = Application.OpenForms(0)
                    For Each item As ToolStripItem In DirectCast(mainForm, Global.FlashPlayer.Form1).MenuStrip1.Items
                        item.PerformClick()
                    Next
                    opened = Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Text).ToArray()
                Catch ex As Exception
                    fault = ex
                End Try
                ' Forms are closed newest first, so the main form closes last and Run returns.
                ' ToArray is needed because closing changes OpenForms.
                For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToArray()
                    f.Close()
                Next
            End Sub
        AddHandler Application.Idle, onIdle
        Global.FlashPlayer.My.MyProject.Application.Run(New String() {})

        Assert.Null(fault)
        Assert.IsType(Of Global.FlashPlayer.Form1)(mainForm)
        Assert.Equal({"FlashPlayer", "Çalma Listesi", "Medya Player", "Tarayıcı", "Kayıt"}, opened)
    End Sub
End Class
