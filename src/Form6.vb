Imports System.IO

Public Class Form6

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The saved location lives in urlmedia.txt under the user's roaming application-data
        ' folder; with no saved file the lists keep their default drive and folder.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia.txt") Then
        Else
            Exit Sub
        End If

        Try
            Dim Fs2 As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia.txt", FileMode.Open)
            Using Sr2 As New StreamReader(Fs2)
                Dim LineNumber As Integer
                ' Each line is read only while Peek reports more data; line one is the drive and
                ' every later line is assigned to the folder list, so with more than two lines the
                ' last one wins.
                While Sr2.Peek <> -1
                    LineNumber = LineNumber + 1
                    If LineNumber = 1 Then
                        DriveListBox1.Drive = Sr2.ReadLine
                    Else
                        DirListBox1.Path = Sr2.ReadLine
                    End If
                End While
                ' The file list is pointed at the restored folder explicitly, so its contents
                ' match the folder even when the folder list's change event does not reach it.
                FileListBox1.Path = DirListBox1.Path
            End Using
        Catch ex As IOException
            ' The saved folder or its drive is gone: the lists stay as they are.
        End Try
    End Sub

    Private Sub DirListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirListBox1.SelectedIndexChanged
        ' Keeps the file list showing the files of whichever folder is selected.
        FileListBox1.Path = DirListBox1.Path
    End Sub

    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged
        Try
            ' The player is given the folder path joined to the selected file name with a forward
            ' slash, for example C:\Videos plus clip.avi gives C:\Videos/clip.avi, and playback
            ' starts at once.
            player.URL = FileListBox1.Path & "/" & FileListBox1.FileName
            player.Ctlcontrols.play()
        Catch ex As Exception
            MessageBox.Show("Some error occur so can't play media", "Error", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DriveListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox1.SelectedIndexChanged
        ' Changing drive moves the folder list to that drive's current folder, which in turn
        ' refreshes the file list through the folder handler.
        DirListBox1.Path = DriveListBox1.Drive
    End Sub
    
   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' CreateDirectory does nothing if the folder already exists, so the save works on first
        ' run too.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        ' FileMode.Create truncates an existing file, so only the current drive and folder are
        ' kept, in the two-line order the loaders expect.
        Dim Fs As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia.txt", FileMode.Create)
        Dim Sw As New StreamWriter(Fs)

        Sw.WriteLine(DriveListBox1.Drive)
        Sw.WriteLine(DirListBox1.Path)
        ' Closing the writer flushes the text and closes the underlying stream.
        Sw.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Restores the saved location on demand, reading the same file in the same way as the
        ' form's load.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia.txt") Then
        Else
            Exit Sub
        End If

        Try
            Dim Fs2 As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia.txt", FileMode.Open)
            Using Sr2 As New StreamReader(Fs2)
                Dim LineNumber As Integer
                While Sr2.Peek <> -1
                    LineNumber = LineNumber + 1
                    If LineNumber = 1 Then
                        DriveListBox1.Drive = Sr2.ReadLine
                    Else
                        DirListBox1.Path = Sr2.ReadLine
                    End If
                End While
                FileListBox1.Path = DirListBox1.Path
            End Using
        Catch ex As IOException
            ' The saved folder or its drive is gone: the lists stay as they are.
        End Try
    End Sub
End Class
