Imports System.Windows.Forms
Imports System.Drawing
Public Class uc_photo
    Inherits ipanel

    Dim m_photo As album_item
    Private m_bitmap As Bitmap

    Sub New(ByVal p_photo As album_item)
        m_photo = p_photo
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'add the rotation values and flip...
        cmbOrient.DisplayMember = "strvalue"
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate180FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate180FlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.RotateNoneFlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.RotateNoneFlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate270FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate270FlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate90FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate90FlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate90FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate90FlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate270FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate270FlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.RotateNoneFlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.RotateNoneFlipX))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate180FlipNone))
        cmbOrient.Items.Add(New IREnum(System.Drawing.RotateFlipType.Rotate180FlipX))
        ' p_photo and its project must be set before the panel is built.
        cmdSell.Visible = m_photo.project.paypal_enabled
    End Sub

    Private Sub picPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picPreview.Click
        Dim v_picpreview As New picpreview(Me.picPreview.Image)
        Call v_picpreview.ShowDialog()
        v_picpreview.Dispose()
        v_picpreview = Nothing
    End Sub

    Private Function mycallback() As System.Drawing.Image.GetThumbnailImageAbort
        Return Nothing
    End Function

    Public Overrides Sub load_data()
        MyBase.load_data()
        txtPhotoComments.Text = m_photo.comment
        txtPhotoName.Text = m_photo.caption
        txtPrice.Text = m_photo.price
        txtBarCode.Text = m_photo.barcode
        chkMakeAsDefault.Checked = m_photo.is_default
        lblCurrency.Text = m_photo.project.currency
        ' A Bitmap created from a file keeps that file open for as long as the bitmap lives, so the
        ' one of an earlier load is disposed first.
        If m_bitmap IsNot Nothing Then m_bitmap.Dispose()
        m_bitmap = New Bitmap(m_photo.filename)
        Me.picPreview.Image = m_bitmap
        ' Each orientation appears twice in the list, so FindString always selects the first copy.
        ' Setting the index raises SelectedValueChanged, which rotates the preview, so the bitmap
        ' must be assigned before this line.
        cmbOrient.SelectedIndex = cmbOrient.FindString(m_photo.orient.ToString)
        lblPrice.Visible = m_photo.project.paypal_enabled
        txtPrice.Visible = m_photo.project.paypal_enabled
        lblCurrency.Visible = m_photo.project.paypal_enabled
    End Sub

    ''' <summary>
    ''' This only swaps the item. The controls keep their values until load_data runs.
    ''' </summary>
    Public WriteOnly Property set_object() As album_item
        Set(ByVal value As album_item)
            m_photo = value
        End Set
    End Property

    Public Overrides Sub save_data()
        MyBase.save_data()
        m_photo.comment = txtPhotoComments.Text
        m_photo.caption = txtPhotoName.Text
        ' This needs a selected IREnum item; if nothing is selected, the cast yields Nothing.
        m_photo.orient = CType(cmbOrient.SelectedItem, IREnum).value
        ' An emptied price box reads as 0.
        m_photo.price = Val(txtPrice.Text)
        m_photo.barcode = txtBarCode.Text
        m_photo.is_default = chkMakeAsDefault.Checked
    End Sub

    Public Overrides Sub clean_up()
        MyBase.clean_up()
        ' The preview shows a turned copy of m_bitmap, or m_bitmap itself; both are disposed.
        If Me.picPreview.Image IsNot m_bitmap Then Me.picPreview.Image.Dispose()
        Me.picPreview.Image = Nothing
        If m_bitmap IsNot Nothing Then m_bitmap.Dispose()
        m_bitmap = Nothing
    End Sub

    Private Sub cmbOrient_SelectedValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmbOrient.SelectedValueChanged
        If cmbOrient.SelectedItem IsNot Nothing AndAlso Me.picPreview.Image IsNot Nothing Then
            ' RotateFlip turns a copy of the photo as loaded, so each pick starts from the photo itself;
            ' the copy shown before is disposed.
            Dim shown As Image = Me.picPreview.Image
            Me.picPreview.Image = CType(m_bitmap.Clone(), Image)
            If shown IsNot m_bitmap Then shown.Dispose()
            Call Me.picPreview.Image.RotateFlip(CType(cmbOrient.SelectedItem, IREnum).value)
            Call Me.picPreview.Refresh()
        End If
    End Sub

    Private Sub cmdGenCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenCode.Click
        txtBarCode.Text = misc.GenBarCode()
    End Sub

    Private Sub cmdSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSell.Click
        ' The sale sends what the panel shows, so its edits go to the photo first.
        Call save_data()
        My.Application.ApplicationContext.MainForm.Enabled = False
        Dim v_sellphoto As New sellphoto(m_photo)
        ' This centres the dialog across the main form. For example, Left 100, Width 800 and a
        ' dialog Width 300 give x = 100 + 400 - 150 = 350. The top is the form's vertical middle less
        ' half the dialog's height.
        Call v_sellphoto.SetDesktopLocation(CInt(My.Application.ApplicationContext.MainForm.Left + My.Application.ApplicationContext.MainForm.Width / 2 - v_sellphoto.Width / 2), CInt(My.Application.ApplicationContext.MainForm.Top + My.Application.ApplicationContext.MainForm.Height / 2 - v_sellphoto.Height / 2))
        Call v_sellphoto.Show(Me)
        Call My.Application.DoEvents()
        Call v_sellphoto.Post()
        ' Post runs while the main form is disabled; this loop keeps the window painting until
        ' busy clears.
        Do While v_sellphoto.busy
            My.Application.DoEvents()
        Loop
        Call v_sellphoto.Close()
        My.Application.ApplicationContext.MainForm.Enabled = True
        v_sellphoto = Nothing
    End Sub

    Private Sub picPreview_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picPreview.Paint
        Dim gc As System.Drawing.Graphics
        Dim sb As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(180, 255, 255, 255))
        Dim rect As New System.Drawing.RectangleF(10, 15, 100, 16)
        'Set the Graphics object.
        gc = e.Graphics
        ' The translucent band is drawn even when there is no image.
        gc.FillRectangle(sb, rect)
        sb.Dispose()
        If picPreview.Image IsNot Nothing Then
            e.Graphics.DrawString(picPreview.Image.Width & " / " & picPreview.Image.Height, Me.Font, System.Drawing.Brushes.Black, 10, 15)
        End If
    End Sub

End Class
