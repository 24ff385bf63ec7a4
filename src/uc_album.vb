''' <summary>
''' Lets the user edit an album's short name, notes and disabled flag, and shows a thumbnail of its
''' index photo. The album comes from the constructor or set_object, load_data copies it into the
''' controls, and save_data writes the controls back, so an album must be set before either runs.
''' </summary>
Public Class uc_album
    Inherits ipanel
    Dim m_album As album

    Public Sub New(ByVal p_album As album)
        m_album = p_album
        Me.InitializeComponent()
    End Sub
    Public WriteOnly Property set_object() As album
        Set(ByVal value As album)
            m_album = value
        End Set
    End Property

    ''' <summary>
    ''' Passed as GetThumbnailImage's abort callback, which is unused here, so Nothing is enough.
    ''' </summary>
    Private Function mycallback() As Image.GetThumbnailImageAbort
        Return Nothing
    End Function

    Public Overrides Sub load_data()
        txtAlbumShortName.Text = m_album.shortname
        txtAlbumNotes.Text = m_album.comment
        CheckBox1.Checked = m_album.disabled

        Dim a As album_item = m_album.getindexphoto
        If Not a Is Nothing Then
            Dim bmp As New Bitmap(a.filename)
            ' At most 120x120, keeping the photo's proportions; AlbumIndex uses Zoom to fit it into
            ' 117x96.
            Dim scale As Double = 120 / Math.Max(bmp.Width, bmp.Height)
            ' For example, a 1600x1200 photo gives scale 0.075 and a 120x90 thumbnail.
            AlbumIndex.Image = bmp.GetThumbnailImage(CInt(bmp.Width * scale), CInt(bmp.Height * scale), mycallback(), IntPtr.Zero)
            ' The thumbnail is a separate image, so the full bitmap and its file can be released
            ' here.
            bmp.Dispose()
            AlbumIndex.Visible = True
            albumpic.Visible = False
        Else
            AlbumIndex.Visible = False
            albumpic.Visible = True
            AlbumIndex.Location = New Point()
        End If
    End Sub
    Public Overrides Sub save_data()
        m_album.shortname = txtAlbumShortName.Text
        m_album.comment = txtAlbumNotes.Text
        m_album.disabled = CheckBox1.Checked
    End Sub
End Class
