''' <summary>
''' Drives the main window as a user would: albums come from the menu, edits go through the panel
''' for the selected tree node, and photos are added by a direct call or a simulated drop. The saved
''' XML is then reopened in a new window to check what was kept. Each test builds its project in a
''' fresh temporary folder.
''' </summary>
Public Class main_window_tests

    ''' <summary>
    ''' The editor for the selected tree node is taken to be the only control in the second split
    ''' panel.
    ''' </summary>
    Private Function panel(ByVal f As frmMain) As Control
        Return f.SplitContainer1.Panel2.Controls(0)
    End Function

    <Fact>
    Public Sub main_window_adds_edits_saves_and_reopens_a_project()
        Dim path As String = IO.Path.Combine(temp_dir(), "site.xml")
        Dim f As New frmMain(path)
        f.Show()
        f.mnuAddAlbum.PerformClick()
        f.mnuAddAlbum.PerformClick()
        Dim album_node As TreeNode = f.tvProject.Nodes(0).Nodes(0)
        f.tvProject.SelectedNode = album_node
        CType(panel(f), uc_album).txtAlbumShortName.Text = "summer"
        Dim text As String = IO.Path.Combine(temp_dir(), "notes.txt")
        File.WriteAllText(text, "not a picture")
        ' The text file is skipped, so only one photo node appears under the album.
        f.add_photos(album_node, {make_png(20, 10), text})
        Assert.Equal(1, album_node.Nodes.Count)
        f.tvProject.SelectedNode = album_node.Nodes(0)
        ' The short name typed in the album panel shows as the node text once the selection has
        ' moved on to the photo.
        Assert.Equal("summer", album_node.Text)
        CType(panel(f), uc_photo).txtPhotoName.Text = "Beach"
        f.cmdSave.PerformClick()
        Assert.IsType(Of uc_photo)(panel(f))
        ' This is typed after Save and before Close, yet the reopened project has it, so closing
        ' also stores the pending edit.
        CType(panel(f), uc_photo).txtPhotoComments.Text = "noon"
        f.Close()

        Dim g As New frmMain(path)
        Dim albums As TreeNodeCollection = g.tvProject.Nodes(0).Nodes
        Assert.Equal({"summer", "album2"}, {albums(0).Text, albums(1).Text})
        Assert.Equal("photo.png", albums(0).Nodes(0).Text)
        Dim photo As album_item = CType(albums(0).Nodes(0).Tag, album_item)
        Assert.Equal({"Beach", "noon"}, {photo.caption, photo.comment})
        g.Dispose()
    End Sub

    <Fact>
    Public Sub files_dropped_on_an_album_node_become_its_photos()
        Dim f As New frmMain(IO.Path.Combine(temp_dir(), "site.xml"))
        f.Show()
        f.mnuAddAlbum.PerformClick()
        Dim text As String = IO.Path.Combine(temp_dir(), "notes.txt")
        File.WriteAllText(text, "not a picture")
        Dim files As New DataObject(DataFormats.FileDrop, New String() {make_png(20, 10), text})
        Dim album_node As TreeNode = f.tvProject.Nodes(0).Nodes(0)
        Dim drop = Sub(node As TreeNode)
                       ' DragEventArgs carries screen coordinates, so a point 2 pixels inside the
                       ' node's top-left corner is converted to the screen.
                       Dim at As Point = f.tvProject.PointToScreen(node.Bounds.Location + New Size(2, 2))
                       raise(f, "tvProject_DragDrop", New DragEventArgs(files, 0, at.X, at.Y, DragDropEffects.Copy, DragDropEffects.Copy))
                   End Sub
        drop(album_node)
        Assert.Equal(1, album_node.Nodes.Count)
        ' Drops on the project node and on a photo node add nothing.
        drop(f.tvProject.Nodes(0))
        drop(album_node.Nodes(0))
        Assert.Equal(1, album_node.Nodes.Count)
        ' The album's photo list must agree with the tree, with one photo after all three drops.
        Assert.Equal(1, CType(album_node.Tag, album).photos.Count)
        f.Dispose()
    End Sub
End Class
