Imports System.IO

Public Class Form7

    Private Sub DriveListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriveListBox1.SelectedIndexChanged
        DirListBox1.Path = DriveListBox1.Drive
    End Sub

    Private Sub FileListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileListBox1.SelectedIndexChanged
        ' Any open Form2 player is closed before the new selection is handled, so the other player
        ' is not left running.
        Form2.Close()

        ' The type is taken from the last three characters of the full path, lowercased, for
        ' example D:\Clips/Intro.SWF gives swf and D:\Music/song.mp3 gives mp3.
        Dim extension As String = LCase(Microsoft.VisualBasic.Right(FileListBox1.Path & "/" & FileListBox1.FileName, 3))
        If extension = "" Then
        ElseIf extension = "swf" Or extension = "dcr" Then
            Form1.P1.Visible = False
            Form1.fplayer.Playing = False
            Form1.fplayer.Stop()
            Form1.fplayer.Refresh()
            Form1.fplayer.Movie = FileListBox1.Path & "/" & FileListBox1.FileName
            Form1.fplayer.Play()
        Else
            ' Every other file goes to a Flash-based player in Form2, while Form1's movie is
            ' stopped and its panel hidden.
            Form1.fplayer.Stop()
            Form2.Show()
            Form1.P1.Visible = False
            ' The file path is percent-encoded so characters such as spaces, ampersands or equals
            ' signs cannot break the name=value pairs that follow it.
            Form2.fplayer2.FlashVars = "file=" & Uri.EscapeDataString(FileListBox1.Path & "/" & FileListBox1.FileName) + "&skin=dangdang.swf&autostart=true&allowfullscreen=true"

            ' The player movie is loaded from the program's startup folder into level 0 only after
            ' FlashVars is set, so it reads the file and options on load.
            Form2.fplayer2.LoadMovie(0, Application.StartupPath & "\player.swf")
        End If

    End Sub

    Private Sub DirListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DirListBox1.SelectedIndexChanged
        FileListBox1.Path = DirListBox1.Path
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form7 keeps its own saved location in urlmedia2.txt, separate from Form6's file, so the
        ' two browsers remember different folders.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia2.txt") Then
        Else
            Exit Sub
        End If

        Try
            Dim Fs2 As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia2.txt", FileMode.Open)
            Using Sr2 As New StreamReader(Fs2)
                Dim LineNumber As Integer
                ' As in Form6, line one is the drive and each later line overwrites the folder
                ' path.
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

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Re-applies the saved drive and folder on request, with the same reading rules as the
        ' load handler.
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia2.txt") Then
        Else
            Exit Sub
        End If

        Try
            Dim Fs2 As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia2.txt", FileMode.Open)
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

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
        ' Overwrites urlmedia2.txt with the current drive followed by the current folder.
        Dim Fs As New FileStream(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/urlmedia2.txt", FileMode.Create)
        Dim Sw As New StreamWriter(Fs)

        Sw.WriteLine(DriveListBox1.Drive)
        Sw.WriteLine(DirListBox1.Path)
        Sw.Close()
    End Sub
End Class
