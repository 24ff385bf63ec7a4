<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class picpreview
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
        Me.picFull = New System.Windows.Forms.PictureBox
        CType(Me.picFull, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picFull
        '
        Me.picFull.BackColor = System.Drawing.Color.Black
        Me.picFull.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFull.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFull.Name = "picFull"
        Me.picFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFull.TabIndex = 0
        Me.picFull.TabStop = False
        '
        'picpreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.picFull)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "picpreview"
        Me.ShowInTaskbar = False
        Me.Text = "preview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picFull, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picFull As System.Windows.Forms.PictureBox

End Class
