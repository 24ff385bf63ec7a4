<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class project_settings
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
        Dim TabPage1 As System.Windows.Forms.TabPage
        Dim Label5 As System.Windows.Forms.Label
        Dim Label21 As System.Windows.Forms.Label
        Dim Label19 As System.Windows.Forms.Label
        Dim Label14 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim TabPage2 As System.Windows.Forms.TabPage
        Dim Label4 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label6 As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label16 As System.Windows.Forms.Label
        Dim Label13 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim Label15 As System.Windows.Forms.Label
        Dim Label17 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim lblflash As System.Windows.Forms.Label
        Dim Label22 As System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NbCols = New System.Windows.Forms.NumericUpDown
        Me.cmbAlignment = New System.Windows.Forms.ComboBox
        Me.NbColsAlbums = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.border2 = New System.Windows.Forms.NumericUpDown
        Me.border1 = New System.Windows.Forms.NumericUpDown
        Me.border0 = New System.Windows.Forms.NumericUpDown
        Me.chkCaptions = New System.Windows.Forms.CheckBox
        Me.tr_thumbheight = New System.Windows.Forms.NumericUpDown
        Me.tr_thumbwidth = New System.Windows.Forms.NumericUpDown
        Me.tr_photoheight = New System.Windows.Forms.NumericUpDown
        Me.tr_photowidth = New System.Windows.Forms.NumericUpDown
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtPaypalaccount = New System.Windows.Forms.TextBox
        Me.chkPaypal = New System.Windows.Forms.CheckBox
        Me.cmbCurrency = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtBioLink = New System.Windows.Forms.TextBox
        Me.picIndexImg = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtBio = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtFlash = New System.Windows.Forms.TextBox
        Me.slProtection = New System.Windows.Forms.TrackBar
        Me.tr_quality = New System.Windows.Forms.TrackBar
        Me.cmbFormat = New System.Windows.Forms.ComboBox
        Me.cmbLangue = New System.Windows.Forms.ComboBox
        Me.chkGenerator = New System.Windows.Forms.CheckBox
        Me.cmbEncoding = New System.Windows.Forms.ComboBox
        Me.chkPicSizes = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.txtSeparator = New System.Windows.Forms.TextBox
        TabPage1 = New System.Windows.Forms.TabPage
        Label5 = New System.Windows.Forms.Label
        Label21 = New System.Windows.Forms.Label
        Label19 = New System.Windows.Forms.Label
        Label14 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        TabPage2 = New System.Windows.Forms.TabPage
        Label4 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label6 = New System.Windows.Forms.Label
        Label7 = New System.Windows.Forms.Label
        Label16 = New System.Windows.Forms.Label
        Label13 = New System.Windows.Forms.Label
        Label10 = New System.Windows.Forms.Label
        Label8 = New System.Windows.Forms.Label
        Label11 = New System.Windows.Forms.Label
        Label15 = New System.Windows.Forms.Label
        Label17 = New System.Windows.Forms.Label
        Label9 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        lblflash = New System.Windows.Forms.Label
        Label22 = New System.Windows.Forms.Label
        TabPage1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NbCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NbColsAlbums, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.border2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.border1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.border0, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage2.SuspendLayout()
        CType(Me.tr_thumbheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tr_thumbwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tr_photoheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tr_photowidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.picIndexImg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.slProtection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tr_quality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        TabPage1.Controls.Add(Me.PictureBox1)
        TabPage1.Controls.Add(Me.GroupBox2)
        TabPage1.Controls.Add(Me.GroupBox1)
        TabPage1.Location = New System.Drawing.Point(4, 22)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(556, 250)
        TabPage1.TabIndex = 0
        TabPage1.Text = "General"
        TabPage1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(384, 162)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(146, 72)
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSeparator)
        Me.GroupBox2.Controls.Add(Label22)
        Me.GroupBox2.Controls.Add(Me.NbCols)
        Me.GroupBox2.Controls.Add(Label5)
        Me.GroupBox2.Controls.Add(Me.cmbAlignment)
        Me.GroupBox2.Controls.Add(Label21)
        Me.GroupBox2.Controls.Add(Me.NbColsAlbums)
        Me.GroupBox2.Controls.Add(Label19)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(524, 134)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Layout"
        '
        'NbCols
        '
        Me.NbCols.Location = New System.Drawing.Point(266, 45)
        Me.NbCols.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NbCols.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NbCols.Name = "NbCols"
        Me.NbCols.Size = New System.Drawing.Size(53, 20)
        Me.NbCols.TabIndex = 67
        Me.NbCols.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NbCols, "Define how many columns you want on the thumbs page.")
        Me.NbCols.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Location = New System.Drawing.Point(9, 47)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(220, 13)
        Label5.TabIndex = 66
        Label5.Text = "Number of columns per page (contact sheet )"
        '
        'cmbAlignment
        '
        Me.cmbAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlignment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAlignment.FormattingEnabled = True
        Me.cmbAlignment.Items.AddRange(New Object() {"left", "center", "right"})
        Me.cmbAlignment.Location = New System.Drawing.Point(214, 71)
        Me.cmbAlignment.Name = "cmbAlignment"
        Me.cmbAlignment.Size = New System.Drawing.Size(105, 21)
        Me.cmbAlignment.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.cmbAlignment, "Select the language of your pages.")
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Location = New System.Drawing.Point(9, 74)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(143, 13)
        Label21.TabIndex = 64
        Label21.Text = "Main page caption alignment"
        '
        'NbColsAlbums
        '
        Me.NbColsAlbums.Location = New System.Drawing.Point(266, 19)
        Me.NbColsAlbums.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NbColsAlbums.Name = "NbColsAlbums"
        Me.NbColsAlbums.Size = New System.Drawing.Size(53, 20)
        Me.NbColsAlbums.TabIndex = 63
        Me.NbColsAlbums.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NbColsAlbums, "Define how many columns you want on the albums list page" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(default value is 1)")
        Me.NbColsAlbums.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Location = New System.Drawing.Point(9, 21)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(176, 13)
        Label19.TabIndex = 62
        Label19.Text = "Number of columns on albums page"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.border2)
        Me.GroupBox1.Controls.Add(Label14)
        Me.GroupBox1.Controls.Add(Me.border1)
        Me.GroupBox1.Controls.Add(Label12)
        Me.GroupBox1.Controls.Add(Me.border0)
        Me.GroupBox1.Controls.Add(Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 143)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(325, 104)
        Me.GroupBox1.TabIndex = 59
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Borders"
        '
        'border2
        '
        Me.border2.Location = New System.Drawing.Point(142, 71)
        Me.border2.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.border2.Name = "border2"
        Me.border2.Size = New System.Drawing.Size(43, 20)
        Me.border2.TabIndex = 45
        Me.border2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.border2, "If you want to add a frame around your photos, you can specify the size here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the size is 0 then no frame will be ad" & _
                "ded.")
        Me.border2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Location = New System.Drawing.Point(11, 73)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(81, 13)
        Label14.TabIndex = 44
        Label14.Text = "photos border 2"
        '
        'border1
        '
        Me.border1.Location = New System.Drawing.Point(142, 44)
        Me.border1.Name = "border1"
        Me.border1.Size = New System.Drawing.Size(43, 20)
        Me.border1.TabIndex = 43
        Me.border1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.border1, "If you want to add a frame around your photos, you can specify the size here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the size is 0 then no frame will be ad" & _
                "ded.")
        Me.border1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.Location = New System.Drawing.Point(11, 46)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(81, 13)
        Label12.TabIndex = 42
        Label12.Text = "photos border 1"
        '
        'border0
        '
        Me.border0.Location = New System.Drawing.Point(142, 19)
        Me.border0.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.border0.Name = "border0"
        Me.border0.Size = New System.Drawing.Size(43, 20)
        Me.border0.TabIndex = 41
        Me.border0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.border0, "If you want to add a frame around your photos, you can specify the size here." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the size is 0 then no frame will be ad" & _
                "ded.")
        Me.border0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(11, 21)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(81, 13)
        Label3.TabIndex = 40
        Label3.Text = "photos border 0"
        '
        'TabPage2
        '
        TabPage2.Controls.Add(Me.chkCaptions)
        TabPage2.Controls.Add(Me.tr_thumbheight)
        TabPage2.Controls.Add(Me.tr_thumbwidth)
        TabPage2.Controls.Add(Label4)
        TabPage2.Controls.Add(Label1)
        TabPage2.Controls.Add(Me.tr_photoheight)
        TabPage2.Controls.Add(Me.tr_photowidth)
        TabPage2.Controls.Add(Label6)
        TabPage2.Controls.Add(Label7)
        TabPage2.Location = New System.Drawing.Point(4, 22)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(3)
        TabPage2.Size = New System.Drawing.Size(556, 250)
        TabPage2.TabIndex = 1
        TabPage2.Text = "Images"
        TabPage2.UseVisualStyleBackColor = True
        '
        'chkCaptions
        '
        Me.chkCaptions.AutoSize = True
        Me.chkCaptions.Location = New System.Drawing.Point(26, 77)
        Me.chkCaptions.Name = "chkCaptions"
        Me.chkCaptions.Size = New System.Drawing.Size(200, 17)
        Me.chkCaptions.TabIndex = 50
        Me.chkCaptions.Text = "Display photo captions under thumbs"
        Me.chkCaptions.UseVisualStyleBackColor = True
        '
        'tr_thumbheight
        '
        Me.tr_thumbheight.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tr_thumbheight.Location = New System.Drawing.Point(249, 48)
        Me.tr_thumbheight.Maximum = New Decimal(New Integer() {320, 0, 0, 0})
        Me.tr_thumbheight.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.tr_thumbheight.Name = "tr_thumbheight"
        Me.tr_thumbheight.Size = New System.Drawing.Size(53, 20)
        Me.tr_thumbheight.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.tr_thumbheight, "Size in pixels")
        Me.tr_thumbheight.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'tr_thumbwidth
        '
        Me.tr_thumbwidth.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tr_thumbwidth.Location = New System.Drawing.Point(249, 22)
        Me.tr_thumbwidth.Maximum = New Decimal(New Integer() {320, 0, 0, 0})
        Me.tr_thumbwidth.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.tr_thumbwidth.Name = "tr_thumbwidth"
        Me.tr_thumbwidth.Size = New System.Drawing.Size(53, 20)
        Me.tr_thumbwidth.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.tr_thumbwidth, "Size in pixels")
        Me.tr_thumbwidth.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Location = New System.Drawing.Point(21, 50)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(158, 13)
        Label4.TabIndex = 47
        Label4.Text = "Thumbs maximum height (pixels)"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(21, 24)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(154, 13)
        Label1.TabIndex = 46
        Label1.Text = "Thumbs maximum width (pixels)"
        '
        'tr_photoheight
        '
        Me.tr_photoheight.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tr_photoheight.Location = New System.Drawing.Point(249, 179)
        Me.tr_photoheight.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.tr_photoheight.Minimum = New Decimal(New Integer() {320, 0, 0, 0})
        Me.tr_photoheight.Name = "tr_photoheight"
        Me.tr_photoheight.Size = New System.Drawing.Size(53, 20)
        Me.tr_photoheight.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.tr_photoheight, "Size in pixels")
        Me.tr_photoheight.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'tr_photowidth
        '
        Me.tr_photowidth.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.tr_photowidth.Location = New System.Drawing.Point(249, 153)
        Me.tr_photowidth.Maximum = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.tr_photowidth.Minimum = New Decimal(New Integer() {320, 0, 0, 0})
        Me.tr_photowidth.Name = "tr_photowidth"
        Me.tr_photowidth.Size = New System.Drawing.Size(53, 20)
        Me.tr_photowidth.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.tr_photowidth, "Size in pixels")
        Me.tr_photowidth.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Location = New System.Drawing.Point(24, 181)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(118, 13)
        Label6.TabIndex = 25
        Label6.Text = "Photos maximum height"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(24, 155)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(114, 13)
        Label7.TabIndex = 23
        Label7.Text = "Photos maximum width"
        '
        'Label16
        '
        Label16.AutoSize = True
        Label16.Location = New System.Drawing.Point(12, 60)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(108, 13)
        Label16.TabIndex = 34
        Label16.Text = "Paypal email account"
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.Location = New System.Drawing.Point(226, 21)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(49, 13)
        Label13.TabIndex = 30
        Label13.Text = "Currency"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Location = New System.Drawing.Point(19, 107)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(118, 13)
        Label10.TabIndex = 42
        Label10.Text = "Output pages encoding"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Location = New System.Drawing.Point(19, 159)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(86, 13)
        Label8.TabIndex = 45
        Label8.Text = "Output language"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Location = New System.Drawing.Point(19, 53)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(107, 13)
        Label11.TabIndex = 47
        Label11.Text = "Output images format"
        '
        'Label15
        '
        Label15.AutoSize = True
        Label15.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Label15.Location = New System.Drawing.Point(494, 87)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(27, 13)
        Label15.TabIndex = 54
        Label15.Text = "best"
        '
        'Label17
        '
        Label17.AutoSize = True
        Label17.Location = New System.Drawing.Point(249, 69)
        Label17.Name = "Label17"
        Label17.Size = New System.Drawing.Size(80, 13)
        Label17.TabIndex = 52
        Label17.Text = "Protection level"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.ForeColor = System.Drawing.Color.FromArgb(0, 192, 0)
        Label9.Location = New System.Drawing.Point(494, 150)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(60, 13)
        Label9.TabIndex = 51
        Label9.Text = "best quality"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(249, 132)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(67, 13)
        Label2.TabIndex = 49
        Label2.Text = "JPEG quality"
        '
        'lblflash
        '
        lblflash.AutoSize = True
        lblflash.Location = New System.Drawing.Point(19, 219)
        lblflash.Name = "lblflash"
        lblflash.Size = New System.Drawing.Size(160, 13)
        lblflash.TabIndex = 56
        lblflash.Text = "Flash object path (simpleviewer )"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(TabPage1)
        Me.TabControl1.Controls.Add(TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(2, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(564, 276)
        Me.TabControl1.TabIndex = 24
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.PictureBox2)
        Me.TabPage3.Controls.Add(Me.TextBox1)
        Me.TabPage3.Controls.Add(Label16)
        Me.TabPage3.Controls.Add(Me.txtPaypalaccount)
        Me.TabPage3.Controls.Add(Me.chkPaypal)
        Me.TabPage3.Controls.Add(Label13)
        Me.TabPage3.Controls.Add(Me.cmbCurrency)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(556, 250)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "PayPal"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.paypal
        Me.PictureBox2.Location = New System.Drawing.Point(453, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 37)
        Me.PictureBox2.TabIndex = 36
        Me.PictureBox2.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(15, 122)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(531, 117)
        Me.TextBox1.TabIndex = 35
        '
        'txtPaypalaccount
        '
        Me.txtPaypalaccount.Location = New System.Drawing.Point(15, 76)
        Me.txtPaypalaccount.Name = "txtPaypalaccount"
        Me.txtPaypalaccount.Size = New System.Drawing.Size(343, 20)
        Me.txtPaypalaccount.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.txtPaypalaccount, "If you want activate the Paypal function write here your paypal email account.")
        '
        'chkPaypal
        '
        Me.chkPaypal.AutoSize = True
        Me.chkPaypal.Location = New System.Drawing.Point(15, 20)
        Me.chkPaypal.Name = "chkPaypal"
        Me.chkPaypal.Size = New System.Drawing.Size(134, 17)
        Me.chkPaypal.TabIndex = 32
        Me.chkPaypal.Text = "Activate paypal basket"
        Me.ToolTip1.SetToolTip(Me.chkPaypal, "Tick if you want to activate the PayPal function." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will generate ""add to cart"" and ""view cart"" but" & _
                "tons.")
        Me.chkPaypal.UseVisualStyleBackColor = True
        '
        'cmbCurrency
        '
        Me.cmbCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCurrency.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCurrency.FormattingEnabled = True
        Me.cmbCurrency.Location = New System.Drawing.Point(281, 18)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Size = New System.Drawing.Size(77, 21)
        Me.cmbCurrency.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.cmbCurrency, "Select the currency for your payments")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.txtBioLink)
        Me.TabPage4.Controls.Add(Me.picIndexImg)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.txtBio)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(556, 250)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "About You"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 222)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(78, 13)
        Me.Label20.TabIndex = 63
        Me.Label20.Text = "bio link caption"
        '
        'txtBioLink
        '
        Me.txtBioLink.Location = New System.Drawing.Point(104, 219)
        Me.txtBioLink.Name = "txtBioLink"
        Me.txtBioLink.Size = New System.Drawing.Size(322, 20)
        Me.txtBioLink.TabIndex = 62
        '
        'picIndexImg
        '
        Me.picIndexImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picIndexImg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picIndexImg.ErrorImage = Nothing
        Me.picIndexImg.InitialImage = Nothing
        Me.picIndexImg.Location = New System.Drawing.Point(434, 30)
        Me.picIndexImg.Name = "picIndexImg"
        Me.picIndexImg.Size = New System.Drawing.Size(112, 97)
        Me.picIndexImg.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIndexImg.TabIndex = 61
        Me.picIndexImg.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picIndexImg, "Click here to select a picture for the bio page")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(375, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "You can write some information about you, that will be displayed in a Bio page."
        '
        'txtBio
        '
        Me.txtBio.AcceptsReturn = True
        Me.txtBio.Location = New System.Drawing.Point(9, 30)
        Me.txtBio.Multiline = True
        Me.txtBio.Name = "txtBio"
        Me.txtBio.Size = New System.Drawing.Size(417, 178)
        Me.txtBio.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(lblflash)
        Me.TabPage5.Controls.Add(Me.txtFlash)
        Me.TabPage5.Controls.Add(Label15)
        Me.TabPage5.Controls.Add(Me.slProtection)
        Me.TabPage5.Controls.Add(Label17)
        Me.TabPage5.Controls.Add(Label9)
        Me.TabPage5.Controls.Add(Me.tr_quality)
        Me.TabPage5.Controls.Add(Label2)
        Me.TabPage5.Controls.Add(Me.cmbFormat)
        Me.TabPage5.Controls.Add(Label11)
        Me.TabPage5.Controls.Add(Me.cmbLangue)
        Me.TabPage5.Controls.Add(Label8)
        Me.TabPage5.Controls.Add(Me.chkGenerator)
        Me.TabPage5.Controls.Add(Me.cmbEncoding)
        Me.TabPage5.Controls.Add(Label10)
        Me.TabPage5.Controls.Add(Me.chkPicSizes)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(556, 250)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Advanced"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtFlash
        '
        Me.txtFlash.Location = New System.Drawing.Point(252, 216)
        Me.txtFlash.Name = "txtFlash"
        Me.txtFlash.Size = New System.Drawing.Size(268, 20)
        Me.txtFlash.TabIndex = 55
        '
        'slProtection
        '
        Me.slProtection.Location = New System.Drawing.Point(335, 69)
        Me.slProtection.Minimum = 1
        Me.slProtection.Name = "slProtection"
        Me.slProtection.Size = New System.Drawing.Size(156, 45)
        Me.slProtection.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.slProtection, "Select the anti-copy protection factor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Best will generate more slices ( more files ).")
        Me.slProtection.Value = 10
        '
        'tr_quality
        '
        Me.tr_quality.Location = New System.Drawing.Point(335, 132)
        Me.tr_quality.Maximum = 100
        Me.tr_quality.Minimum = 10
        Me.tr_quality.Name = "tr_quality"
        Me.tr_quality.Size = New System.Drawing.Size(156, 45)
        Me.tr_quality.TabIndex = 50
        Me.tr_quality.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.tr_quality, "Select the JPEG quality factor.")
        Me.tr_quality.Value = 80
        '
        'cmbFormat
        '
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Location = New System.Drawing.Point(22, 69)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(156, 21)
        Me.cmbFormat.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.cmbFormat, "Select the image format ( default is JPEG )")
        '
        'cmbLangue
        '
        Me.cmbLangue.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLangue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbLangue.FormattingEnabled = True
        Me.cmbLangue.Location = New System.Drawing.Point(22, 175)
        Me.cmbLangue.Name = "cmbLangue"
        Me.cmbLangue.Size = New System.Drawing.Size(156, 21)
        Me.cmbLangue.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.cmbLangue, "Select the language of your pages.")
        '
        'chkGenerator
        '
        Me.chkGenerator.AutoSize = True
        Me.chkGenerator.Location = New System.Drawing.Point(252, 183)
        Me.chkGenerator.Name = "chkGenerator"
        Me.chkGenerator.Size = New System.Drawing.Size(230, 17)
        Me.chkGenerator.TabIndex = 44
        Me.chkGenerator.Text = "allow ""powered by tullimaa"" to be displayed"
        Me.chkGenerator.UseVisualStyleBackColor = True
        '
        'cmbEncoding
        '
        Me.cmbEncoding.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEncoding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbEncoding.FormattingEnabled = True
        Me.cmbEncoding.Location = New System.Drawing.Point(22, 123)
        Me.cmbEncoding.Name = "cmbEncoding"
        Me.cmbEncoding.Size = New System.Drawing.Size(156, 21)
        Me.cmbEncoding.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.cmbEncoding, "Select the encoding of your pages")
        '
        'chkPicSizes
        '
        Me.chkPicSizes.AutoSize = True
        Me.chkPicSizes.Location = New System.Drawing.Point(22, 19)
        Me.chkPicSizes.Name = "chkPicSizes"
        Me.chkPicSizes.Size = New System.Drawing.Size(314, 17)
        Me.chkPicSizes.TabIndex = 41
        Me.chkPicSizes.Text = "Display original photo dimensions (pixels) on  zoom view page"
        Me.ToolTip1.SetToolTip(Me.chkPicSizes, "Tick this if you want to display original photo dimensions on the full size photo" & _
                " page.")
        Me.chkPicSizes.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(409, 281)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Location = New System.Drawing.Point(8, 101)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(75, 13)
        Label22.TabIndex = 68
        Label22.Text = "Text separator"
        '
        'txtSeparator
        '
        Me.txtSeparator.Location = New System.Drawing.Point(266, 98)
        Me.txtSeparator.Name = "txtSeparator"
        Me.txtSeparator.Size = New System.Drawing.Size(49, 20)
        Me.txtSeparator.TabIndex = 69
        '
        'project_settings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(567, 313)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "project_settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "advanced settings"
        TabPage1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NbCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NbColsAlbums, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.border2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.border1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.border0, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage2.ResumeLayout(False)
        TabPage2.PerformLayout()
        CType(Me.tr_thumbheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tr_thumbwidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tr_photoheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tr_photowidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.picIndexImg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.slProtection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tr_quality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tr_photoheight As System.Windows.Forms.NumericUpDown
    Friend WithEvents tr_photowidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents cmbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents chkPaypal As System.Windows.Forms.CheckBox
    Friend WithEvents txtPaypalaccount As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtBio As System.Windows.Forms.TextBox
    Friend WithEvents picIndexImg As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents chkGenerator As System.Windows.Forms.CheckBox
    Friend WithEvents cmbEncoding As System.Windows.Forms.ComboBox
    Friend WithEvents chkPicSizes As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLangue As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents slProtection As System.Windows.Forms.TrackBar
    Friend WithEvents tr_quality As System.Windows.Forms.TrackBar
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtBioLink As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents border2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents border1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents border0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkCaptions As System.Windows.Forms.CheckBox
    Friend WithEvents tr_thumbheight As System.Windows.Forms.NumericUpDown
    Friend WithEvents tr_thumbwidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NbCols As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmbAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents NbColsAlbums As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFlash As System.Windows.Forms.TextBox
    Friend WithEvents txtSeparator As System.Windows.Forms.TextBox

End Class
