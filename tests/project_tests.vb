Imports System.Text.RegularExpressions

''' <summary>
''' Checks the project model and the helpers it relies on. A full save and reload covers settings,
''' albums, photos and RSS items, and the other tests cover barcode generation, date text, picture
''' detection, hex parsing and the licence check. Files go to fresh temporary folders, except that
''' the licence test writes to a shared folder and deletes the file afterwards.
''' </summary>
Public Class project_tests

    <Fact>
    Public Sub saved_project_opens_with_every_value()
        Dim f As String = Path.Combine(temp_dir(), "site.xml")
        Dim p As New tm_project(f)
        Assert.Equal(0, p.albums.Count)
        p.thumb_width = 200
        p.paypal_enabled = True
        p.currency = "EUR"
        p.bio_text = "About me"
        p.show_poweredby = False
        p.backcolor = Color.FromArgb(10, 20, 30)
        Dim a As New album("a1")
        a.shortname = "summer"
        a.comment = "holidays"
        a.disabled = True
        Dim pic As album_item = a.add_photo(p, make_png(4, 2))
        pic.caption = "Beach"
        pic.price = 25
        pic.orient = RotateFlipType.Rotate90FlipX
        pic.is_default = True
        a.add_photo(p, make_png(2, 4))
        p.albums.Add(a)
        Dim b As New album("a2")
        b.shortname = "winter"
        p.albums.Add(b)
        ' The RSS list is a Collection keyed by guid. The new item is handed back through
        ' setRSSItems before saving and is later fetched by that key.
        Dim items As Collection = p.getRSSItems
        items.Add(New RSSItem With {.Guid = "g1", .Title = "New album", .url = "http://example.com/", .description = "d", .pubdate = DHToRFC822(Date.UtcNow)}, "g1")
        p.setRSSItems(items)
        p.save()

        Dim q As New tm_project(f)
        Assert.Equal(200, q.thumb_width)
        Assert.True(q.paypal_enabled)
        Assert.Equal("EUR", q.currency)
        Assert.Equal("About me", q.bio_text)
        Assert.False(q.show_poweredby)
        ' This is never set here, so the default thumbnail height is expected after reload.
        Assert.Equal(120, q.thumb_height)
        ' Compared through ToArgb because Color equality also weighs how the colour was made, not
        ' only its channels.
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb, q.backcolor.ToArgb)
        Assert.Equal(2, q.albums.Count)
        Dim qa As album = q.albums(0)
        Assert.Equal({"summer", "holidays", "a1"}, {qa.shortname, qa.comment, qa.id})
        Assert.True(qa.disabled)
        Assert.Equal(2, qa.photos.Count)
        ' The photo flagged is_default is the one returned, and the empty second album gives
        ' Nothing.
        Dim qp As album_item = qa.getindexphoto
        Assert.Equal({pic.filename, "Beach", pic.barcode, "a1"}, {qp.filename, qp.caption, qp.barcode, qp.albumid})
        Assert.Equal(25, qp.price)
        Assert.Equal(RotateFlipType.Rotate90FlipX, qp.orient)
        Assert.Same(q, qp.project)
        Assert.Null(q.albums(1).getindexphoto)
        ' A bare item for the same file is not a photo, so IsPhoto depends on more than the
        ' filename.
        Assert.False(New album_item With {.filename = qp.filename}.IsPhoto)
        Dim rss As RSSItem = q.getRSSItems("g1")
        Assert.Equal({"New album", "http://example.com/", "d"}, {rss.Title, rss.url, rss.description})
    End Sub

    <Fact>
    Public Sub GenBarCode_gives_an_ean13_code()
        Dim code As String = GenBarCode()
        Assert.Matches("^[0-9]{13}$", code)
        Dim sum As Integer = 0
        For i As Integer = 0 To 11
            ' EAN-13 weights the first twelve digits 1, 3, 1, 3 and so on. A sum of 87 gives check
            ' digit (10 - 7) Mod 10 = 3, and a sum of 90 gives 0.
            sum += CInt(code.Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
        Next
        Assert.Equal((10 - sum Mod 10) Mod 10, CInt(code.Substring(12)))
    End Sub

    <Fact>
    Public Sub DHToRFC822_writes_rfc822_text()
        Assert.Equal("Tue, 15 Dec 2026 22:15:31 GMT", DHToRFC822(New Date(2026, 12, 15, 22, 15, 31)))
    End Sub

    <Fact>
    Public Sub IsReadablePicture_tells_pictures_from_other_files()
        Dim text As String = Path.Combine(temp_dir(), "notes.png")
        File.WriteAllText(text, "not a picture")
        Assert.True(IsReadablePicture(make_png(3, 3)))
        ' A text file with a .png name is refused, so the check reads the content, not the
        ' extension.
        Assert.False(IsReadablePicture(text))
    End Sub

    <Fact>
    Public Sub HexToBuf_reads_hex_and_rejects_bad_text()
        Assert.Equal(New Byte() {0, 171, 255}, HexToBuf("00abFF"))
        ' A non-hex character and an odd digit count must both throw.
        Assert.ThrowsAny(Of Exception)(Function() HexToBuf("0g"))
        Assert.ThrowsAny(Of Exception)(Function() HexToBuf("abc"))
    End Sub

    <Fact>
    Public Sub licence_is_refused_and_powered_by_stays_locked()
        Assert.False(licence.is_registered())
        Dim licfile As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\tuulics.xml"
        Try
            licence.savelicence("00AB12CD")
            Assert.True(File.Exists(licfile))
            Assert.False(New protection().is_registered())
        Finally
            ' The file is removed even on failure, so the shared licence file does not carry over
            ' into other tests.
            File.Delete(licfile)
        End Try
        Dim dialog As New project_settings(New tm_project(Path.Combine(temp_dir(), "p.xml")))
        dialog.Show()
        Assert.False(dialog.chkGenerator.Enabled)
        dialog.Close()
    End Sub
End Class
