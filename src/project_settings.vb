''' <summary>
''' Copies a project's settings into the dialog's controls when it is built, writes every value back
''' and saves the project when OK is clicked, and leaves the project untouched on Cancel. The three
''' border controls set the stored frame sizes and also drive a live preview in PictureBox1. That
''' preview is repainted whenever a border, column count or alignment changes. A new index image is
''' picked through a file dialog and only kept if it passes a readability check, and OK then stores
''' it with the rest.
''' </summary>
Public Class project_settings
    ''' <summary>
    ''' Set once in New and read by every handler, so the dialog cannot work without a project
    ''' passed in.
    ''' </summary>
    Private m_project As tm_project
    Public Sub New(ByVal p As tm_project)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        m_project = p
        ' Assigning Value to a TrackBar or NumericUpDown throws ArgumentOutOfRangeException when
        ' the stored number lies outside that control's Minimum..Maximum, so project values must
        ' stay in those ranges.
        Me.chkPicSizes.Checked = m_project.show_picturesizes
        Me.tr_thumbwidth.Value = m_project.thumb_width
        Me.tr_thumbheight.Value = m_project.thumb_height
        Me.tr_photoheight.Value = m_project.photos_height
        Me.tr_photowidth.Value = m_project.photos_width
        Me.tr_quality.Value = m_project.jpeg_quality
        Me.NbCols.Value = m_project.columns_per_page
        Me.NbColsAlbums.Value = m_project.max_album_item_per_row
        Me.border0.Value = m_project.frame0_size
        Me.border1.Value = m_project.frame1_size
        Me.border2.Value = m_project.frame2_size
        Me.chkCaptions.Checked = m_project.display_captions
        Me.chkPaypal.Checked = m_project.paypal_enabled
        Dim lang As String
        ' Languages are added before the FindString lookup further down, which can only select
        ' items already in the list.
        For Each lang In m_project.m_tmx.enum_languages
            Me.cmbLangue.Items.Add(lang)
        Next

        Me.cmbEncoding.Items.Add("ISO-8859-1")
        Me.cmbEncoding.Items.Add("UTF-8")

        Me.cmbFormat.Items.Add("JPEG")
        Me.cmbFormat.Items.Add("PNG")
        Me.cmbFormat.Items.Add("GIF")


        Me.cmbCurrency.Items.Add("USD")
        Me.cmbCurrency.Items.Add("EUR")
        ' FindString returns the first item that begins with the given text, ignoring case, or -1
        ' when nothing matches; -1 leaves the box with no selection. For example "utf" would
        ' select "UTF-8".
        Me.cmbLangue.SelectedIndex() = Me.cmbLangue.FindString(m_project.render_language)
        Me.cmbEncoding.SelectedIndex() = Me.cmbEncoding.FindString(m_project.output_encoding)
        Me.cmbFormat.SelectedIndex = Me.cmbFormat.FindString(m_project.images_codec)
        Me.cmbCurrency.SelectedIndex = Me.cmbCurrency.FindString(m_project.currency)
        Me.cmbAlignment.SelectedIndex = Me.cmbAlignment.FindString(m_project.captions_alignment)

        Me.txtPaypalaccount.Text = m_project.paypal_account
        Me.slProtection.Value = m_project.protection_factor
        Me.txtBio.Text = m_project.bio_text
        Me.picIndexImg.ImageLocation = m_project.biopageimage
        Me.txtBioLink.Text = m_project.bio_caption
        Me.chkGenerator.Checked = m_project.show_poweredby
        Me.txtFlash.Text = m_project.flashobject_path
        Me.txtSeparator.Text = m_project.separator
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        m_project.show_picturesizes = Me.chkPicSizes.Checked
        m_project.thumb_width = Me.tr_thumbwidth.Value
        m_project.thumb_height = Me.tr_thumbheight.Value
        m_project.photos_height = Me.tr_photoheight.Value
        m_project.photos_width = Me.tr_photowidth.Value
        m_project.jpeg_quality = Me.tr_quality.Value
        m_project.columns_per_page = Me.NbCols.Value
        ' Combo boxes are read back through Text, so the saved value is the text the box shows,
        ' not an index.
        m_project.render_language = Me.cmbLangue.Text
        m_project.display_captions = Me.chkCaptions.Checked
        m_project.frame0_size = Me.border0.Value
        m_project.frame1_size = Me.border1.Value
        m_project.frame2_size = Me.border2.Value
        m_project.max_album_item_per_row = Me.NbColsAlbums.Value
        m_project.output_encoding = Me.cmbEncoding.Text
        m_project.images_codec = Me.cmbFormat.Text
        m_project.currency = Me.cmbCurrency.Text
        m_project.paypal_enabled = Me.chkPaypal.Checked
        m_project.paypal_account = Me.txtPaypalaccount.Text
        m_project.protection_factor = Me.slProtection.Value
        m_project.bio_text = Me.txtBio.Text
        ' ImageLocation holds the stored path from New on, or the picture picked since.
        m_project.biopageimage = Me.picIndexImg.ImageLocation
        m_project.bio_caption = Me.txtBioLink.Text
        m_project.captions_alignment = Me.cmbAlignment.Text
        m_project.show_poweredby = Me.chkGenerator.Checked
        m_project.flashobject_path = Me.txtFlash.Text
        m_project.separator = Me.txtSeparator.Text
        ' Saving happens before DialogResult is set, so if save throws, the dialog stays open with
        ' the edits still in the controls.
        m_project.save()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Nothing is copied back here; m_project only changes in the OK handler, so Cancel
        ' discards every edit.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Paints nested frames. Each Inflate shrinks the rectangle by that border size on every side,
    ''' so the 146x72 box with borders 1, 1, 1 leaves a 140x66 centre in backcolor, whatever part of
    ''' the box is repainted.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim r As Drawing.Rectangle = Me.PictureBox1.ClientRectangle
        ' Each fill paints over the previous one, so the order outer to inner decides which colour
        ' each ring shows.
        e.Graphics.FillRectangle(New SolidBrush(m_project.get_mapped_color(0.6)), r)
        r.Inflate(-Me.border0.Value, -Me.border0.Value)
        e.Graphics.FillRectangle(New SolidBrush(m_project.innerframe_color), r)
        r.Inflate(-Me.border1.Value, -Me.border1.Value)
        e.Graphics.FillRectangle(New SolidBrush(m_project.get_mapped_color(0.6)), r)
        r.Inflate(-Me.border2.Value, -Me.border2.Value)
        e.Graphics.FillRectangle(New SolidBrush(m_project.backcolor), r)
    End Sub

    ''' <summary>
    ''' Draws the same nested frames as the Paint handler, but inside any given rectangle on any
    ''' Graphics. For a 100x50 cell with borders 2, 3 and 1, each side shrinks by 6, leaving an
    ''' 88x38 centre.
    ''' </summary>
    Private Sub drawcell(ByVal g As Drawing.Graphics, ByVal rc As Drawing.Rectangle)
        Dim r As New Drawing.Rectangle(rc.X, rc.Y, rc.Width, rc.Height)
        g.FillRectangle(New SolidBrush(m_project.get_mapped_color(0.6)), r)
        r.Inflate(-Me.border0.Value, -Me.border0.Value)
        g.FillRectangle(New SolidBrush(m_project.innerframe_color), r)
        r.Inflate(-Me.border1.Value, -Me.border1.Value)
        g.FillRectangle(New SolidBrush(m_project.get_mapped_color(0.6)), r)
        r.Inflate(-Me.border2.Value, -Me.border2.Value)
        g.FillRectangle(New SolidBrush(m_project.backcolor), r)
    End Sub

    Private Sub ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles border0.ValueChanged, border1.ValueChanged, border2.ValueChanged, NbCols.ValueChanged, cmbAlignment.SelectedIndexChanged, NbColsAlbums.ValueChanged
        ' Refresh invalidates and repaints at once, so the preview follows a control while its
        ' value is being changed.
        Me.PictureBox1.Refresh()
    End Sub

    Private Sub picIndexImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIndexImg.Click

        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        OpenFileDialog1.Filter = build_photo_files_filter()
        OpenFileDialog1.CheckFileExists = True
        ' Clearing FileName keeps an earlier pick from being preset in the dialog.
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            If IsReadablePicture(OpenFileDialog1.FileName) Then
                ' Only a readable picture replaces ImageLocation; after a failed check, the
                ' previous image and its path stay as they were.
                Me.picIndexImg.ImageLocation = OpenFileDialog1.FileName
            Else
                MsgBox("the file " + OpenFileDialog1.FileName + " is not a known picture format")
            End If
        End If
    End Sub

    Private Sub project_settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load runs after the constructor has set Checked. An unregistered copy therefore shows
        ' the stored value but cannot change it, and OK still saves whatever that value is.
        Me.chkGenerator.Enabled = licence.is_registered()
    End Sub
End Class
