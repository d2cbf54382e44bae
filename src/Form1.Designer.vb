<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.fplayer = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.P1 = New System.Windows.Forms.PictureBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.CalmaListesiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MedyaPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TarayiciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KayitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.fplayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fplayer
        '
        Me.fplayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fplayer.Enabled = True
        Me.fplayer.Name = "fplayer"
        Me.fplayer.TabIndex = 0
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.Color.Black
        Me.P1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P1.Name = "P1"
        Me.P1.TabIndex = 1
        Me.P1.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalmaListesiToolStripMenuItem, Me.MedyaPlayerToolStripMenuItem, Me.TarayiciToolStripMenuItem, Me.KayitToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CalmaListesiToolStripMenuItem
        '
        Me.CalmaListesiToolStripMenuItem.Name = "CalmaListesiToolStripMenuItem"
        Me.CalmaListesiToolStripMenuItem.Text = "Çalma Listesi"
        '
        'MedyaPlayerToolStripMenuItem
        '
        Me.MedyaPlayerToolStripMenuItem.Name = "MedyaPlayerToolStripMenuItem"
        Me.MedyaPlayerToolStripMenuItem.Text = "Medya Player"
        '
        'TarayiciToolStripMenuItem
        '
        Me.TarayiciToolStripMenuItem.Name = "TarayiciToolStripMenuItem"
        Me.TarayiciToolStripMenuItem.Text = "Tarayıcı"
        '
        'KayitToolStripMenuItem
        '
        Me.KayitToolStripMenuItem.Name = "KayitToolStripMenuItem"
        Me.KayitToolStripMenuItem.Text = "Kayıt"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.fplayer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FlashPlayer"
        CType(Me.fplayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fplayer As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents P1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CalmaListesiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedyaPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TarayiciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KayitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
