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

' Each test starts on new default forms and leaves no folders, windows or saved folder behind.
Public MustInherit Class FormTest
    Implements IDisposable

    Private ReadOnly folders As New List(Of String)

    ' A new folder holding empty files of these names.
    Protected Function NewFolder(ByVal ParamArray names As String()) As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        For Each name As String In names
            IO.File.WriteAllText(IO.Path.Combine(folder, name), "")
        Next
        folders.Add(folder)
        Return folder
    End Function

    Protected Shared Sub Pick(ByVal list As Object, ByVal entry As String)
        list.SelectedIndex = list.Items.IndexOf(entry)
    End Sub

    ' The form's control of that name.
    Protected Shared Function Find(ByVal form As Form, ByVal name As String) As Object
        Return form.Controls(name)
    End Function

    ' Goes to the folder in the form's lists as a user does: the drive, then each folder on the way.
    Protected Shared Sub Browse(ByVal form As Form, ByVal folder As String)
        Pick(Find(form, "DriveListBox1"), "/")
        For Each name As String In folder.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Pick(Find(form, "DirListBox1"), name)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Forms.Form1 = Nothing
        Forms.Form2 = Nothing
        Forms.Form6 = Nothing
        Forms.Form7 = Nothing
        Dim settings As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        For Each folder As String In folders.Concat({settings & "/urlmedia.txt", settings & "/urlmedia2.txt"})
            If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True) Else IO.File.Delete(folder)
        Next
    End Sub
End Class
