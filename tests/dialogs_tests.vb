Imports System.Text.RegularExpressions

Public Class dialogs_tests

    ''' <summary>
    ''' Builds the handler for the RSS item dialog. It types the title and a URL made from it, then
    ''' presses OK or Cancel.
    ''' </summary>
    Private Function edit_with(ByVal title As String, ByVal ok As Boolean) As Action(Of Form)
        Return Sub(f)
                   Dim d As frmRssEdit = CType(f, frmRssEdit)
                   d.txtTitle.Text = title
                   d.txtUrl.Text = "http://example.com/" + title
                   If ok Then d.OK_Button.PerformClick() Else d.Cancel_Button.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub rss_dialog_adds_edits_and_removes_items_of_the_project()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        Dim f As New frmRSS
        f.Project = p
        f.Show()
        For Each title As String In {"first", "second"}
            ' on_dialog is set up before each click that opens the edit dialog. Each OK adds one
            ' item to the list.
            on_dialog(Function(d) TypeOf d Is frmRssEdit, edit_with(title, True))
            f.cmdNew.PerformClick()
        Next
        ' A cancelled new item must leave the list unchanged, as the assertion below checks.
        on_dialog(Function(d) TypeOf d Is frmRssEdit, edit_with("cancelled", False))
        f.cmdNew.PerformClick()
        Assert.Equal({"first", "second"}, (From li As ListViewItem In f.lstRSS.Items Select li.Text).ToArray)

        f.lstRSS.Items(0).Selected = True
        on_dialog(Function(d) TypeOf d Is frmRssEdit, edit_with("renamed", True))
        ' The double click edits the selected first item, so "first" becomes "renamed".
        raise(f, "lstRSS_DoubleClick")
        f.lstRSS.Items(1).Selected = True
        Assert.True(f.cmdDel.Enabled)
        f.cmdDel.PerformClick()
        ' The additions and the delete so far exist only in the dialog's copy, so the project
        ' still holds none of its items before OK.
        Assert.Equal(0, p.getRSSItems.Count)
        f.OK_Button.PerformClick()

        p.save()
        ' Saving and reopening the file shows that only the renamed item survived, with its edited
        ' title and URL.
        Dim items As Collection = New tm_project(p.filename).getRSSItems
        Assert.Equal(1, items.Count)
        Dim i As RSSItem = items(1)
        Assert.Equal({"renamed", "http://example.com/renamed"}, {i.Title, i.url})
        ' Reloaded items are keyed by Guid as well as reachable by position.
        Assert.Same(i, items(i.Guid))
        ' pubdate must be in the RFC 1123 form that RSS uses, in GMT.
        Assert.Matches("^(Mon|Tue|Wed|Thu|Fri|Sat|Sun), \d\d (Jan|Feb|Mar|Apr|May|Jun|Jul|Aug|Sep|Oct|Nov|Dec) \d{4} \d\d:\d\d:\d\d GMT$", i.pubdate)
    End Sub

    <Fact>
    Public Sub album_panel_shows_and_writes_back_its_album()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        Dim a As New album("a1") With {.shortname = "summer", .comment = "notes", .disabled = True}
        Dim host As New Form
        Dim panel As New uc_album(a)
        host.Controls.Add(panel)
        host.Show()
        panel.load_data()
        Assert.Equal({"summer", "notes"}, {panel.txtAlbumShortName.Text, panel.txtAlbumNotes.Text})
        Assert.True(panel.CheckBox1.Checked)
        ' With no photo marked as default, albumpic shows and AlbumIndex stays hidden.
        Assert.True(panel.albumpic.Visible)
        Assert.False(panel.AlbumIndex.Visible)

        ' The index photo's thumbnail keeps the photo's proportions.
        a.add_photo(p, make_png(200, 100)).is_default = True
        panel.load_data()
        Assert.True(panel.AlbumIndex.Visible)
        ' A 200 by 100 picture fitted into the default 120 by 120 thumbnail scales by 120/200 =
        ' 0.6, giving 120 by 60.
        Assert.Equal(New Size(120, 60), panel.AlbumIndex.Image.Size)

        panel.txtAlbumShortName.Text = "winter"
        panel.txtAlbumNotes.Text = "cold"
        panel.CheckBox1.Checked = False
        ' save_data writes the edited text boxes and the check box back to the album.
        panel.save_data()
        Assert.Equal({"winter", "cold"}, {a.shortname, a.comment})
        Assert.False(a.disabled)
        host.Close()
    End Sub

    <Fact>
    Public Sub photo_panel_shows_and_writes_back_its_photo()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        p.paypal_enabled = True
        p.currency = "EUR"
        Dim a As New album("a1")
        Dim photo As album_item = a.add_photo(p, make_png(40, 20))
        photo.caption = "Beach"
        photo.comment = "noon"
        photo.price = 12
        photo.barcode = "1234567890128"
        Dim host As New Form
        Dim panel As New uc_photo(photo)
        host.Controls.Add(panel)
        host.Show()
        panel.load_data()
        Assert.Equal({"Beach", "noon", "12", "1234567890128", "EUR"}, {panel.txtPhotoName.Text, panel.txtPhotoComments.Text, panel.txtPrice.Text, panel.txtBarCode.Text, panel.lblCurrency.Text})
        ' Sell shows because the project has PayPal enabled.
        Assert.True(panel.cmdSell.Visible)
        Assert.Equal(RotateFlipType.RotateNoneFlipNone, CType(panel.cmbOrient.SelectedItem, IREnum).value)

        ' Each orientation turns the photo as loaded, not the last one shown.
        For Each o As RotateFlipType In {RotateFlipType.Rotate90FlipNone, RotateFlipType.Rotate180FlipNone}
            panel.cmbOrient.SelectedIndex = panel.cmbOrient.FindString(o.ToString)
        Next
        Dim shown As Bitmap = CType(panel.picPreview.Image, Bitmap)
        ' Had the turns added up, 90 then 180 would give 270 degrees and a 20 by 40 image. A 40 by
        ' 20 image means only the last choice was applied to the loaded photo.
        Assert.Equal(New Size(40, 20), shown.Size)
        Assert.Equal(Color.Blue.ToArgb, shown.GetPixel(39, 19).ToArgb)

        panel.txtPhotoName.Text = "Sunset"
        panel.txtPhotoComments.Text = "evening"
        panel.txtPrice.Text = "30"
        panel.chkMakeAsDefault.Checked = True
        panel.save_data()
        Assert.Equal({"Sunset", "evening"}, {photo.caption, photo.comment})
        Assert.Equal(30, photo.price)
        Assert.True(photo.is_default)
        Assert.Equal(RotateFlipType.Rotate180FlipNone, photo.orient)
        panel.txtPrice.Text = ""
        panel.save_data()
        ' An empty price box saves as 0.
        Assert.Equal(0, photo.price)
        ' clean_up disposes the picture that the preview showed.
        panel.clean_up()
        ' Reading Width of a disposed Bitmap throws ArgumentException, which shows that the
        ' preview image was disposed.
        Assert.Throws(Of ArgumentException)(Function() shown.Width)
        host.Close()
    End Sub

    <Fact>
    Public Sub settings_dialog_keeps_the_stored_bio_image_until_ok_stores_a_picked_one()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        Dim picture As String = make_png(10, 10)
        p.biopageimage = picture
        p.thumb_width = 200
        Dim f As New project_settings(p)
        f.Show()
        f.tr_quality.Value = 50
        f.OK_Button.PerformClick()
        Assert.Equal(picture, p.biopageimage)
        Dim q As New tm_project(p.filename)
        ' A new project read from the file sees the changes made before OK, so OK saved the
        ' project to disk.
        Assert.Equal({picture, "200", "50"}, {q.biopageimage, CStr(q.thumb_width), CStr(q.jpeg_quality)})
        ' cmbLangue offers exactly these three languages, in this order.
        Assert.Equal({"English", "French", "German"}, f.cmbLangue.Items.Cast(Of String).ToArray)

        ' A picture picked in the dialog stays through tab changes until OK stores it.
        Dim picked As String = make_png(12, 12)
        Dim g As New project_settings(p)
        g.Show()
        g.picIndexImg.ImageLocation = picked
        ' Switching to the third tab and back must not drop the picked picture.
        g.TabControl1.SelectedIndex = 2
        g.TabControl1.SelectedIndex = 0
        g.OK_Button.PerformClick()
        Assert.Equal(picked, p.biopageimage)
        ' Cancel leaves the stored picture, whatever was picked.
        Dim h As New project_settings(p)
        h.Show()
        h.picIndexImg.ImageLocation = make_png(14, 14)
        h.TabControl1.SelectedIndex = 2
        h.Cancel_Button.PerformClick()
        ' Reading the file again shows that Cancel saved nothing over the picture that OK stored
        ' before.
        Assert.Equal(picked, New tm_project(p.filename).biopageimage)
    End Sub
End Class
