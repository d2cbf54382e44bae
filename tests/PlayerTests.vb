''' <summary>
''' Drives the playlist (Form7), the media player (Form6) and the video window (Form2) through their
''' default instances, as a user would. Browse walks the drive and folder lists, Pick selects an
''' entry, and the asserts read the players' Movie, FlashVars, URL and Playing. Because each test
''' inherits FormTest, it starts on fresh default forms, and its folders and saved-folder files are
''' removed afterwards.
''' </summary>
Public Class PlayerTests
    Inherits FormTest

    <Fact>
    Public Sub PlaylistPlaysAFlashMovieInTheMainWindow()
        Dim folder As String = NewFolder("a.swf")
        Forms.Form7.Show()
        Browse(Forms.Form7, folder)
        Pick(Forms.Form7.FileListBox1, "a.swf")

        ' A .swf pick loads into Form1's own fplayer and starts it there, without opening a Form2.
        Assert.Equal(folder & "/a.swf", Forms.Form1.fplayer.Movie)
        Assert.True(Forms.Form1.fplayer.Playing)
        Assert.False(Forms.Form1.P1.Visible)
        ' Moving on fills the file list again, which is no pick: the movie plays on.
        Pick(Forms.Form7.DirListBox1, "..")
        Assert.Equal(folder & "/a.swf", Forms.Form1.fplayer.Movie)
        Assert.Empty(Application.OpenForms.OfType(Of Global.FlashPlayer.Form2)())
    End Sub

    <Fact>
    Public Sub PlaylistPlaysOtherFilesInOneVideoWindow()
        Dim folder As String = NewFolder("a.flv", "b.flv")
        ' Form1's movie is started first, so the picks below can show that playing a video stops
        ' it.
        Forms.Form1.fplayer.Play()
        Forms.Form7.Show()
        Browse(Forms.Form7, folder)
        Pick(Forms.Form7.FileListBox1, "a.flv")
        ' The first video window is kept so the test can show that the second pick disposes it,
        ' leaving exactly one Form2, the new default instance.
        Dim first As Form = Forms.Form2
        Pick(Forms.Form7.FileListBox1, "b.flv")

        Assert.False(Forms.Form1.fplayer.Playing)
        Assert.True(first.IsDisposed)
        Assert.Same(Forms.Form2, Application.OpenForms.OfType(Of Global.FlashPlayer.Form2)().Single())
        ' Video files play through player.swf in the application folder, with the file passed in
        ' FlashVars.
        Assert.Equal(Application.StartupPath & "\player.swf", Forms.Form2.fplayer2.Movie)
        ' Only '/' is escaped in the expected value. For a folder /tmp/x, the file part reads
        ' file=%2Ftmp%2Fx%2Fb.flv.
        Assert.Equal("file=" & folder.Replace("/", "%2F") & "%2Fb.flv&skin=dangdang.swf&autostart=true&allowfullscreen=true", Forms.Form2.fplayer2.FlashVars)
    End Sub

    <Fact>
    Public Sub VideoWindowSizesAndGoesBackToTheMainWindow()
        Dim video As Global.FlashPlayer.Form2 = Forms.Form2
        video.Show()
        video.TamEkranToolStripMenuItem.PerformClick()
        Assert.True(video.TopMost)
        ' Full screen makes the window topmost and sizes the player to the window's width and its
        ' height less 50.
        Assert.Equal(New Size(video.Width, video.Height - 50), video.fplayer2.Size)

        video.NormalToolStripMenuItem.PerformClick()
        Assert.Equal(New Size(915, 692), video.Size)
        Assert.Equal(New Size(908, 617), video.fplayer2.Size)
        Assert.False(video.TopMost)

        video.TamEkranToolStripMenuItem.PerformClick()
        ' OnPreviewKeyDown is protected, so it is raised by reflection. Any key on the player,
        ' here A, leaves full screen just as Normal does.
        GetType(Control).GetMethod("OnPreviewKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(video.fplayer2, {New PreviewKeyDownEventArgs(Keys.A)})
        Assert.Equal(New Size(908, 617), video.fplayer2.Size)
        Assert.False(video.TopMost)

        video.AnaEkranToolStripMenuItem.PerformClick()
        Assert.True(video.IsDisposed)
        Assert.True(Forms.Form1.Visible)
    End Sub

    <Fact>
    Public Sub MediaPlayerPlaysAPickedFile()
        Dim folder As String = NewFolder("a.mp3")
        Forms.Form6.Show()
        Browse(Forms.Form6, folder)
        Pick(Forms.Form6.FileListBox1, "a.mp3")

        Assert.Equal(folder & "/a.mp3", Forms.Form6.player.URL)
        Assert.True(Forms.Form6.player.Playing)
    End Sub

    <Fact>
    Public Sub MediaPlayerShowsTheErrorBoxWhenAFileCannotPlay()
        Dim folder As String = NewFolder("a.mp3")
        Forms.Form6.Show()
        Browse(Forms.Form6, folder)
        ' The file is deleted after the lists were filled, so its entry stays in FileListBox1 and
        ' the pick reaches a missing file.
        IO.File.Delete(folder & "/a.mp3")

        ' The failure surfaces as this fixed message box instead of an exception escaping the
        ' pick.
        Assert.Equal("Some error occur so can't play media", MessageShownBy(Sub() Pick(Forms.Form6.FileListBox1, "a.mp3")))
        Assert.False(Forms.Form6.player.Playing)
    End Sub

    ' The playlist and the media player keep a default folder each, in their own file in the user's settings.
    <Theory, InlineData("Form7", "urlmedia2.txt"), InlineData("Form6", "urlmedia.txt")>
    Public Sub DefaultFolderIsSavedAndOpenedAgain(ByVal name As String, ByVal file As String)
        ' The saved-folder file sits in the application data folder, which FormTest.Dispose cleans
        ' after each test.
        file = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), file)
        Dim folder As String = NewFolder("a.swf")
        Dim window As Form = CallByName(Forms, name, CallType.Get)
        window.Show()
        Browse(window, folder)
        Find(window, "Button1").PerformClick()
        ' Button1 writes the drive, then the folder, each ending in a newline, so splitting gives
        ' three parts with an empty last one.
        Assert.Equal({"/", folder, ""}, IO.File.ReadAllText(file).Split(New String() {Environment.NewLine}, StringSplitOptions.None))

        ' Browsing elsewhere first shows that Button2 reloads the saved folder instead of keeping
        ' the current one.
        Browse(window, IO.Path.GetTempPath())
        Find(window, "Button2").PerformClick()
        Assert.Equal(folder, Find(window, "DirListBox1").Path)
        Assert.Equal({"a.swf"}, DirectCast(Find(window, "FileListBox1"), ListBox).Items.Cast(Of String)())

        ' A disposed default instance is recreated on next access, so the new window's load must
        ' open the saved folder by itself.
        window.Dispose()
        window = CallByName(Forms, name, CallType.Get)
        window.Show()
        Assert.Equal(folder, Find(window, "DirListBox1").Path)
        Assert.Equal({"a.swf"}, DirectCast(Find(window, "FileListBox1"), ListBox).Items.Cast(Of String)())
    End Sub

    <Theory, InlineData("Form7"), InlineData("Form6")>
    Public Sub WithNoSavedFolderTheListsStayAsTheyAre(ByVal name As String)
        Dim folder As String = NewFolder("a.swf")
        Dim window As Form = CallByName(Forms, name, CallType.Get)
        window.Show()
        ' With no saved file, the folder list starts with an empty Path.
        Assert.Equal("", Find(window, "DirListBox1").Path)
        Browse(window, folder)
        ' With nothing saved, Button2 leaves the lists on the folder browsed by hand.
        Find(window, "Button2").PerformClick()
        Assert.Equal(folder, Find(window, "FileListBox1").Path)
        Assert.Equal({"a.swf"}, DirectCast(Find(window, "FileListBox1"), ListBox).Items.Cast(Of String)())
    End Sub
End Class
