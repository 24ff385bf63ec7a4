Imports System.Globalization
Imports System.IO

''' <summary>
''' A photo-album web site project: its settings, albums, photos and RSS items, kept in one xini
''' file. A new project's values lie inside the settings dialog's control ranges.
''' </summary>
Public Class tm_project
    ''' <summary>
    ''' Path that save writes to. It is set even when the file does not exist yet, so the first save
    ''' creates the file.
    ''' </summary>
    Public filename As String
    Public m_tmx As New tmx
    Public albums As New List(Of album)
    ''' <summary>
    ''' RSS items keyed by their Guid, in the order added. getRSSItems hands out copies, and
    ''' setRSSItems replaces the whole collection.
    ''' </summary>
    Private m_rss As New Collection

    ''' <summary>
    ''' From show_picturesizes to separator, each field is loaded and saved by reflection under the
    ''' name listed in setting_names. Renaming a field means renaming its entry there too, or
    ''' GetField finds nothing and load and save fail. A project without a file keeps these initial
    ''' values.
    ''' </summary>
    Public show_picturesizes As Boolean = False
    Public thumb_width As Integer = 120
    Public thumb_height As Integer = 120
    Public photos_height As Integer = 600
    Public photos_width As Integer = 800
    Public jpeg_quality As Integer = 85
    Public columns_per_page As Integer = 4
    Public max_album_item_per_row As Integer = 4
    Public frame0_size As Integer = 1
    Public frame1_size As Integer = 2
    Public frame2_size As Integer = 1
    Public display_captions As Boolean = True
    Public paypal_enabled As Boolean = False
    Public render_language As String = "English"
    Public output_encoding As String = "UTF-8"
    Public images_codec As String = "JPEG"
    Public currency As String = "USD"
    Public captions_alignment As String = "center"
    Public paypal_account As String = ""
    Public protection_factor As Integer = 1
    Public bio_text As String = ""
    Public biopageimage As String = ""
    Public bio_caption As String = ""
    Public show_poweredby As Boolean = True
    Public flashobject_path As String = ""
    Public separator As String = " | "
    ''' <summary>
    ''' The two colours are not in setting_names. save writes them as ARGB integers and New reads
    ''' them back with Color.FromArgb, so White is written as -1.
    ''' </summary>
    Public backcolor As Color = Color.White
    Public innerframe_color As Color = Color.Silver

    ' The settings saved under their own names in the file's "settings" section.
    Private Shared ReadOnly setting_names As String() = {"show_picturesizes", "thumb_width", "thumb_height", _
        "photos_height", "photos_width", "jpeg_quality", "columns_per_page", "max_album_item_per_row", _
        "frame0_size", "frame1_size", "frame2_size", "display_captions", "paypal_enabled", "render_language", _
        "output_encoding", "images_codec", "currency", "captions_alignment", "paypal_account", _
        "protection_factor", "bio_text", "biopageimage", "bio_caption", "show_poweredby", "flashobject_path", "separator"}

    ''' <summary>Opens the project file at path; a new project when the file does not exist yet.</summary>
    Public Sub New(ByVal path As String)
        filename = path
        If Not File.Exists(path) Then Exit Sub

        Dim x As New Xini.XiniFile
        x.Load(path)
        ' Sections and Entries add any name they do not find, so this lookup never returns
        ' Nothing. The Exists check below is what keeps a setting that is absent from the file at
        ' its default.
        Dim settings As Xini.Section = x.Sections("settings")
        For Each n As String In setting_names
            If settings.Entries.Exists(n) Then
                Dim f As Reflection.FieldInfo = GetType(tm_project).GetField(n)
                ' The stored text is converted to the field's type with the invariant culture, the
                ' same culture save writes with. For example, "85" becomes the Integer 85 for
                ' jpeg_quality and "True" becomes the Boolean True.
                f.SetValue(Me, Convert.ChangeType(settings.Entries(n).Value, f.FieldType, CultureInfo.InvariantCulture))
            End If
        Next
        backcolor = Color.FromArgb(CInt(settings.Entries("backcolor").Value))
        innerframe_color = Color.FromArgb(CInt(settings.Entries("innerframe_color").Value))

        ' Each album is a child section named by the album's id. Its photos are read in section
        ' order, which becomes their order in the album.
        For Each s As Xini.Section In x.Sections("albums").Sections
            Dim a As New album(s.Name)
            a.shortname = s.Entries("shortname").Value
            a.comment = s.Entries("comment").Value
            a.disabled = CBool(s.Entries("disabled").Value)
            For Each ps As Xini.Section In s.Sections("photos").Sections
                ' add_photo links the photo to this album and this project. The stored fields then
                ' overwrite its empty caption and comment.
                Dim p As album_item = a.add_photo(Me, ps.Entries("filename").Value)
                p.caption = ps.Entries("caption").Value
                p.comment = ps.Entries("comment").Value
                p.price = CLng(ps.Entries("price").Value)
                ' orient is stored as the integer value of the RotateFlipType.
                p.orient = CType(CInt(ps.Entries("orient").Value), RotateFlipType)
                p.barcode = ps.Entries("barcode").Value
                p.is_default = CBool(ps.Entries("is_default").Value)
            Next
            albums.Add(a)
        Next

        For Each s As Xini.Section In x.Sections("rss").Sections
            Dim i As New RSSItem
            i.Guid = s.Name
            i.Title = s.Entries("title").Value
            i.url = s.Entries("url").Value
            i.description = s.Entries("description").Value
            i.pubdate = s.Entries("pubdate").Value
            ' The Guid is the collection key, so two rss sections with the same name make
            ' Collection.Add throw and the load stops.
            m_rss.Add(i, i.Guid)
        Next
    End Sub

    ''' <summary>Writes the whole project to its file.</summary>
    Public Sub save()
        ' A fresh file is built each time, so the whole project is rewritten and nothing of the
        ' previous file survives.
        Dim x As New Xini.XiniFile
        Dim settings As Xini.Section = x.Sections.Add("settings")
        For Each n As String In setting_names
            ' Convert.ToString with the invariant culture gives text that the ChangeType in New
            ' reads back, such as "True" or "120".
            settings.Entries.Add(n).Value = Convert.ToString(GetType(tm_project).GetField(n).GetValue(Me), CultureInfo.InvariantCulture)
        Next
        settings.Entries.Add("backcolor").Value = CStr(backcolor.ToArgb)
        settings.Entries.Add("innerframe_color").Value = CStr(innerframe_color.ToArgb)

        Dim albums_section As Xini.Section = x.Sections.Add("albums")
        For Each a As album In albums
            Dim s As Xini.Section = albums_section.Sections.Add(a.id)
            s.Entries.Add("shortname").Value = a.shortname
            s.Entries.Add("comment").Value = a.comment
            s.Entries.Add("disabled").Value = CStr(a.disabled)
            Dim photos As Xini.Section = s.Sections.Add("photos")
            For Each p As album_item In a.photos
                ' Photo sections are named by their position: 0, 1, 2 and so on. New ignores these
                ' names and relies on the section order.
                Dim ps As Xini.Section = photos.Sections.Add(CStr(a.photos.IndexOf(p)))
                ps.Entries.Add("filename").Value = p.filename
                ps.Entries.Add("caption").Value = p.caption
                ps.Entries.Add("comment").Value = p.comment
                ps.Entries.Add("price").Value = CStr(p.price)
                ps.Entries.Add("orient").Value = CStr(CInt(p.orient))
                ps.Entries.Add("barcode").Value = p.barcode
                ps.Entries.Add("is_default").Value = CStr(p.is_default)
            Next
        Next

        Dim rss As Xini.Section = x.Sections.Add("rss")
        For Each i As RSSItem In m_rss
            Dim s As Xini.Section = rss.Sections.Add(i.Guid)
            s.Entries.Add("title").Value = i.Title
            s.Entries.Add("url").Value = i.url
            s.Entries.Add("description").Value = i.description
            s.Entries.Add("pubdate").Value = i.pubdate
        Next
        x.Save(filename)
    End Sub

    ''' <summary>The back colour with each channel scaled by factor.</summary>
    Public Function get_mapped_color(ByVal factor As Double) As Color
        ' Each channel is scaled and rounded by CInt, so White with factor 0.5 gives 128, 128,
        ' 128, fully opaque. A product above 255 makes FromArgb throw ArgumentException.
        Return Color.FromArgb(CInt(backcolor.R * factor), CInt(backcolor.G * factor), CInt(backcolor.B * factor))
    End Function

    ''' <summary>
    ''' A new Collection of copies of the RSS items, keyed by Guid: what is done on it stays out of
    ''' the project until setRSSItems.
    ''' </summary>
    Public Function getRSSItems() As Collection
        ' These are copies, not the stored items, so a dialog can edit or delete freely. The
        ' project changes only when setRSSItems is called.
        Dim ret As New Collection
        For Each i As RSSItem In m_rss
            Dim c As New RSSItem
            c.Guid = i.Guid
            c.Title = i.Title
            c.url = i.url
            c.description = i.description
            c.pubdate = i.pubdate
            ret.Add(c, c.Guid)
        Next
        Return ret
    End Function

    Public Sub setRSSItems(ByVal items As Collection)
        ' The given collection itself becomes the project's, keyed the way getRSSItems keys it.
        ' Later changes to it reach the project and the next save.
        m_rss = items
    End Sub
End Class


''' <summary>An album of the project: its page name, notes and photos.</summary>
Public Class album
    ''' <summary>
    ''' Name of the album's section in the saved file. frmMain gives new albums a GUID.
    ''' </summary>
    Public id As String
    Public shortname As String
    Public comment As String = ""
    Public disabled As Boolean
    ''' <summary>
    ''' The photos in the order they were added, which save keeps.
    ''' </summary>
    Public photos As New List(Of album_item)

    Public Sub New(ByVal p_id As String)
        id = p_id
    End Sub

    ''' <summary>Adds the picture file as a new photo of this album, its caption and notes empty.</summary>
    Public Function add_photo(ByVal p As tm_project, ByVal path As String) As album_item
        Dim i As New album_item
        i.albumid = id
        i.project = p
        i.filename = path
        i.caption = ""
        i.comment = ""
        photos.Add(i)
        Return i
    End Function

    ''' <summary>The photo marked is_default, else Nothing.</summary>
    Public Function getindexphoto() As album_item
        ' Several photos may be marked is_default; the first one in album order is returned.
        For Each i As album_item In photos
            If i.is_default Then Return i
        Next
        Return Nothing
    End Function
End Class
