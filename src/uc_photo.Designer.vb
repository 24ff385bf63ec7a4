<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_photo
    Inherits ipanel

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
        Dim Label13 As System.Windows.Forms.Label
        Dim Label12 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_photo))
        Me.lblPrice = New System.Windows.Forms.Label
        Me.txtPhotoName = New System.Windows.Forms.TextBox
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.txtPhotoComments = New System.Windows.Forms.TextBox
        Me.cmbOrient = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtPrice = New System.Windows.Forms.MaskedTextBox
        Me.txtBarCode = New System.Windows.Forms.MaskedTextBox
        Me.chkMakeAsDefault = New System.Windows.Forms.CheckBox
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdGenCode = New System.Windows.Forms.Button
        Me.cmdSell = New System.Windows.Forms.Button
        Label13 = New System.Windows.Forms.Label
        Label12 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Label13.AutoSize = True
        Label13.ForeColor = System.Drawing.Color.Gray
        Label13.Location = New System.Drawing.Point(3, 249)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(53, 13)
        Label13.TabIndex = 40
        Label13.Text = "photo title"
        Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Label12.AutoSize = True
        Label12.ForeColor = System.Drawing.Color.Gray
        Label12.Location = New System.Drawing.Point(3, 292)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(109, 13)
        Label12.TabIndex = 37
        Label12.Text = "photo notes (optional)"
        Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(300, 17)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(63, 13)
        Label1.TabIndex = 60
        Label1.Text = "Flip/rotation"
        '
        'Label2
        '
        Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.Color.Green
        Label2.Location = New System.Drawing.Point(307, 70)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(170, 135)
        Label2.TabIndex = 61
        Label2.Text = resources.GetString("Label2.Text")
        '
        'lblPrice
        '
        Me.lblPrice.AutoSize = True
        Me.lblPrice.ForeColor = System.Drawing.Color.Gray
        Me.lblPrice.Location = New System.Drawing.Point(3, 419)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(60, 13)
        Me.lblPrice.TabIndex = 63
        Me.lblPrice.Text = "photo price"
        Me.lblPrice.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPhotoName
        '
        Me.txtPhotoName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPhotoName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPhotoName.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhotoName.Location = New System.Drawing.Point(6, 265)
        Me.txtPhotoName.Name = "txtPhotoName"
        Me.txtPhotoName.Size = New System.Drawing.Size(455, 15)
        Me.txtPhotoName.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.txtPhotoName, "Enter here a title for this photo. It will be displayed under the thumb.")
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.White
        Me.picPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPreview.InitialImage = Nothing
        Me.picPreview.Location = New System.Drawing.Point(3, 3)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(277, 234)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPreview.TabIndex = 38
        Me.picPreview.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPreview, "Click here to see a full screen preview")
        '
        'txtPhotoComments
        '
        Me.txtPhotoComments.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPhotoComments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPhotoComments.Location = New System.Drawing.Point(6, 308)
        Me.txtPhotoComments.Multiline = True
        Me.txtPhotoComments.Name = "txtPhotoComments"
        Me.txtPhotoComments.Size = New System.Drawing.Size(455, 67)
        Me.txtPhotoComments.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.txtPhotoComments, "You can add notes for this photo, this tex will be visible with the full size pho" & _
                "to.")
        '
        'cmbOrient
        '
        Me.cmbOrient.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cmbOrient.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOrient.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbOrient.FormattingEnabled = True
        Me.cmbOrient.Location = New System.Drawing.Point(303, 33)
        Me.cmbOrient.MaxDropDownItems = 12
        Me.cmbOrient.Name = "cmbOrient"
        Me.cmbOrient.Size = New System.Drawing.Size(174, 21)
        Me.cmbOrient.TabIndex = 59
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'txtPrice
        '
        Me.txtPrice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrice.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPrice.Culture = New System.Globalization.CultureInfo("")
        Me.txtPrice.HidePromptOnLeave = True
        Me.txtPrice.Location = New System.Drawing.Point(6, 436)
        Me.txtPrice.Mask = "99999"
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(88, 13)
        Me.txtPrice.TabIndex = 65
        Me.txtPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtPrice, "If you wish to sell this photo, indicate the price in this field")
        Me.txtPrice.ValidatingType = GetType(Integer)
        '
        'txtBarCode
        '
        Me.txtBarCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBarCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBarCode.Culture = New System.Globalization.CultureInfo("")
        Me.txtBarCode.HidePromptOnLeave = True
        Me.txtBarCode.Location = New System.Drawing.Point(209, 437)
        Me.txtBarCode.Mask = "0000000000000"
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(132, 13)
        Me.txtBarCode.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.txtBarCode, "photo unique identifier")
        '
        'chkMakeAsDefault
        '
        Me.chkMakeAsDefault.AutoSize = True
        Me.chkMakeAsDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMakeAsDefault.ForeColor = System.Drawing.Color.Gray
        Me.chkMakeAsDefault.Location = New System.Drawing.Point(0, 381)
        Me.chkMakeAsDefault.Name = "chkMakeAsDefault"
        Me.chkMakeAsDefault.Size = New System.Drawing.Size(137, 17)
        Me.chkMakeAsDefault.TabIndex = 70
        Me.chkMakeAsDefault.Text = "Display in the albums list"
        Me.ToolTip1.SetToolTip(Me.chkMakeAsDefault, "Tick this if you want  this photo to be displayed in the albums list")
        Me.chkMakeAsDefault.UseVisualStyleBackColor = True
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrency.Location = New System.Drawing.Point(106, 436)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(0, 13)
        Me.lblCurrency.TabIndex = 64
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(206, 420)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "code"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdGenCode
        '
        Me.cmdGenCode.Location = New System.Drawing.Point(347, 435)
        Me.cmdGenCode.Name = "cmdGenCode"
        Me.cmdGenCode.Size = New System.Drawing.Size(16, 14)
        Me.cmdGenCode.TabIndex = 68
        Me.cmdGenCode.Text = "..."
        Me.cmdGenCode.UseVisualStyleBackColor = True
        '
        'cmdSell
        '
        Me.cmdSell.Location = New System.Drawing.Point(310, 210)
        Me.cmdSell.Name = "cmdSell"
        Me.cmdSell.Size = New System.Drawing.Size(147, 27)
        Me.cmdSell.TabIndex = 69
        Me.cmdSell.Text = "Sell"
        Me.cmdSell.UseVisualStyleBackColor = True
        Me.cmdSell.Visible = False
        '
        'uc_photo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.chkMakeAsDefault)
        Me.Controls.Add(Me.cmdSell)
        Me.Controls.Add(Me.cmdGenCode)
        Me.Controls.Add(Me.txtBarCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPrice)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Me.cmbOrient)
        Me.Controls.Add(Label13)
        Me.Controls.Add(Me.txtPhotoName)
        Me.Controls.Add(Me.picPreview)
        Me.Controls.Add(Label12)
        Me.Controls.Add(Me.txtPhotoComments)
        Me.DoubleBuffered = True
        Me.Name = "uc_photo"
        Me.Size = New System.Drawing.Size(480, 475)
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPhotoName As System.Windows.Forms.TextBox
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents txtPhotoComments As System.Windows.Forms.TextBox
    Friend WithEvents cmbOrient As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents txtBarCode As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdGenCode As System.Windows.Forms.Button
    Friend WithEvents cmdSell As System.Windows.Forms.Button
    Friend WithEvents chkMakeAsDefault As System.Windows.Forms.CheckBox

End Class
