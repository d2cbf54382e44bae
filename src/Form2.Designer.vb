<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.fplayer2 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.TamEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnaEkranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.fplayer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fplayer2
        '
        Me.fplayer2.Enabled = True
        Me.fplayer2.Location = New System.Drawing.Point(0, 23)
        Me.fplayer2.Name = "fplayer2"
        Me.fplayer2.OcxState = CType(resources.GetObject("fplayer2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.fplayer2.Size = New System.Drawing.Size(908, 617)
        Me.fplayer2.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TamEkranToolStripMenuItem, Me.NormalToolStripMenuItem, Me.AnaEkranToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(905, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TamEkranToolStripMenuItem
        '
        Me.TamEkranToolStripMenuItem.Name = "TamEkranToolStripMenuItem"
        Me.TamEkranToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.TamEkranToolStripMenuItem.Text = "Tam Ekran "
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'AnaEkranToolStripMenuItem
        '
        Me.AnaEkranToolStripMenuItem.Name = "AnaEkranToolStripMenuItem"
        Me.AnaEkranToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.AnaEkranToolStripMenuItem.Text = "Ana Ekran"
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(905, 639)
        Me.Controls.Add(Me.fplayer2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Player"
        CType(Me.fplayer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fplayer2 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents TamEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnaEkranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
