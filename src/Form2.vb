' Hosts the Shockwave Flash player control fplayer2 and switches the window between a full-screen
' mode and a fixed normal size. In full-screen mode the window is maximized, kept topmost and the
' player is stretched over it. Normal mode restores the border, a fixed 915x692 window and a
' 908x617 player. Normal mode is reached from a menu item or from any key pressed while the player
' has focus. A key press on the form itself ends the application, and another menu item returns to
' Form1.
Imports AxShockwaveFlashObjects
Public Class Form2


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Form2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Ends the whole application, not just this window, for any character key that reaches the
        ' form.
        Application.Exit()

    End Sub

    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
   
     
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.WindowState = FormWindowState.Maximized
        Me.TopMost = True
        fplayer2.Size = New Size(Me.Width, Me.Height)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form7.Show()
    End Sub


    Private Sub fplayer2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fplayer2.Enter

    End Sub

    Private Sub fplayer2_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles fplayer2.PreviewKeyDown


                ' Same steps as NormalToolStripMenuItem_Click, so the two must be changed together
                ' to keep the normal layout consistent.
                Me.WindowState = FormWindowState.Normal
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

                Me.Size = New Size(915, 692)
                fplayer2.Size = New Size(908, 617)
                ' Clearing TopMost lets other windows cover this one again after leaving
                ' full-screen mode.
                Me.TopMost = False

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form1.Show()
        Me.Close()
    End Sub

    Private Sub TamEkranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TamEkranToolStripMenuItem.Click
        Me.WindowState = FormWindowState.Maximized
        Me.TopMost = True
        ' Width and Height are read after maximizing, so the player takes the maximized size minus
        ' 50 pixels of height; for example, a 1920x1080 window gives a 1920x1030 player.
        fplayer2.Size = New Size(Me.Width, Me.Height - 50)

    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
     
        Me.WindowState = FormWindowState.Normal
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
        Me.Size = New Size(915, 692)
        fplayer2.Size = New Size(908, 617)
        Me.TopMost = False

    End Sub

    Private Sub AnaEkranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnaEkranToolStripMenuItem.Click
        ' Form1 is shown before this form closes, so a window remains open.
        Form1.Show()
        Me.Close()
    End Sub
End Class
