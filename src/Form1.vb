''' <summary>
''' Main window menu handlers. Each item shows another window through its default form instance
''' (Form7, Form6, Form4 or Form5), so clicking an item again while that window is open reuses the
''' same instance instead of opening a second one.
''' </summary>
Public Class Form1

    Private Sub CalmaListesiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalmaListesiToolStripMenuItem.Click
        Form7.Show()
    End Sub

    Private Sub MedyaPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedyaPlayerToolStripMenuItem.Click
        Form6.Show()
    End Sub

    Private Sub TarayiciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TarayiciToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub KayitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KayitToolStripMenuItem.Click
        Form5.Show()
    End Sub
End Class
