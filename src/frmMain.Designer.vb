<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdSave = New System.Windows.Forms.ToolStripButton
        Me.cmdSettings = New System.Windows.Forms.ToolStripButton
        Me.cmdRSS = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tvProject = New System.Windows.Forms.TreeView
        Me.mnuProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAddAlbum = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAlbum = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuAddPhotos = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.mnuProject.SuspendLayout()
        Me.mnuAlbum.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdSave, Me.cmdSettings, Me.cmdRSS})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(744, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Text = "Save"
        '
        'cmdSettings
        '
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Text = "Settings"
        '
        'cmdRSS
        '
        Me.cmdRSS.Name = "cmdRSS"
        Me.cmdRSS.Text = "RSS"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.Controls.Add(Me.tvProject)
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Size = New System.Drawing.Size(744, 495)
        Me.SplitContainer1.SplitterDistance = 240
        Me.SplitContainer1.TabIndex = 1
        '
        'tvProject
        '
        Me.tvProject.AllowDrop = True
        Me.tvProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvProject.HideSelection = False
        Me.tvProject.Name = "tvProject"
        Me.tvProject.TabIndex = 0
        '
        'mnuProject
        '
        Me.mnuProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddAlbum})
        Me.mnuProject.Name = "mnuProject"
        '
        'mnuAddAlbum
        '
        Me.mnuAddAlbum.Name = "mnuAddAlbum"
        Me.mnuAddAlbum.Text = "Add album"
        '
        'mnuAlbum
        '
        Me.mnuAlbum.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddPhotos})
        Me.mnuAlbum.Name = "mnuAlbum"
        '
        'mnuAddPhotos
        '
        Me.mnuAddPhotos.Name = "mnuAddPhotos"
        Me.mnuAddPhotos.Text = "Add photos..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Multiselect = True
        Me.OpenFileDialog1.Title = "Add photos"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 520)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Qualeria"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.mnuProject.ResumeLayout(False)
        Me.mnuAlbum.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdRSS As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvProject As System.Windows.Forms.TreeView
    Friend WithEvents mnuProject As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAddAlbum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAlbum As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuAddPhotos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

End Class
