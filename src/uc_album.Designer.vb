<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_album
    Inherits ipanel

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim Label11 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_album))
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtAlbumNotes = New System.Windows.Forms.TextBox()
        Me.txtAlbumShortName = New System.Windows.Forms.TextBox()
        Me.albumpic = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.AlbumIndex = New System.Windows.Forms.PictureBox()
        Label11 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        CType(Me.albumpic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlbumIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.ForeColor = System.Drawing.Color.Gray
        Label11.Location = New System.Drawing.Point(9, 205)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(111, 13)
        Label11.TabIndex = 37
        Label11.Text = "Album notes (optional)"
        Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.ForeColor = System.Drawing.Color.Gray
        Label10.Location = New System.Drawing.Point(9, 146)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(92, 13)
        Label10.TabIndex = 35
        Label10.Text = "Album page name"
        Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.ForeColor = System.Drawing.Color.Red
        Label1.Location = New System.Drawing.Point(456, 87)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(11, 13)
        Label1.TabIndex = 74
        Label1.Text = "*"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.ForeColor = System.Drawing.Color.Gray
        Me.CheckBox1.Location = New System.Drawing.Point(12, 401)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(338, 17)
        Me.CheckBox1.TabIndex = 38
        Me.CheckBox1.Text = "Disabled ( check this if you want exclude this album from the build )"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtAlbumNotes
        '
        Me.txtAlbumNotes.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAlbumNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAlbumNotes.Location = New System.Drawing.Point(12, 221)
        Me.txtAlbumNotes.Multiline = True
        Me.txtAlbumNotes.Name = "txtAlbumNotes"
        Me.txtAlbumNotes.Size = New System.Drawing.Size(455, 112)
        Me.txtAlbumNotes.TabIndex = 36
        '
        'txtAlbumShortName
        '
        Me.txtAlbumShortName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAlbumShortName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAlbumShortName.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.txtAlbumShortName.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtAlbumShortName.Location = New System.Drawing.Point(12, 162)
        Me.txtAlbumShortName.Name = "txtAlbumShortName"
        Me.txtAlbumShortName.Size = New System.Drawing.Size(438, 13)
        Me.txtAlbumShortName.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.txtAlbumShortName, "The album page name is used to generate the pages and the pictures names in the w" & _
        "eb site." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Only filenames letter are allowed" & _
        " ( no /\|"">< )")
        '
        'albumpic
        '
        Me.albumpic.Image = CType(resources.GetObject("albumpic.Image"), System.Drawing.Image)
        Me.albumpic.Location = New System.Drawing.Point(12, 12)
        Me.albumpic.Name = "albumpic"
        Me.albumpic.Size = New System.Drawing.Size(32, 32)
        Me.albumpic.TabIndex = 39
        Me.albumpic.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(126, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(323, 29)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "To add photos in this album, right click on the album name in the tree, or direct" & _
        "ly drag photos on the album name in the tree"
        '
        'AlbumIndex
        '
        Me.AlbumIndex.Location = New System.Drawing.Point(3, 4)
        Me.AlbumIndex.Name = "AlbumIndex"
        Me.AlbumIndex.Size = New System.Drawing.Size(117, 96)
        Me.AlbumIndex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.AlbumIndex.TabIndex = 78
        Me.AlbumIndex.TabStop = False
        Me.AlbumIndex.Visible = False
        '
        'uc_album
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.AlbumIndex)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.albumpic)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Label11)
        Me.Controls.Add(Me.txtAlbumNotes)
        Me.Controls.Add(Label10)
        Me.Controls.Add(Me.txtAlbumShortName)
        Me.DoubleBuffered = True
        Me.Name = "uc_album"
        Me.Size = New System.Drawing.Size(480, 439)
        CType(Me.albumpic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlbumIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtAlbumNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtAlbumShortName As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents AlbumIndex As System.Windows.Forms.PictureBox

    Friend WithEvents albumpic As System.Windows.Forms.PictureBox

End Class
