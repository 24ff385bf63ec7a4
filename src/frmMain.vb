''' <summary>
''' The main window: the project as a tree (the project, its albums, their photos), the panel of
''' the selected album or photo, and the Save, Settings and RSS commands.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private m_project As tm_project
    Private m_panel As ipanel
    Private m_panel_node As TreeNode

    ''' <summary>Opens the project file at path, a new project when the file does not exist yet.</summary>
    Public Sub New(ByVal path As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_project = New tm_project(path)
        Me.Text = IO.Path.GetFileName(path) + " - " + Me.Text
        Dim root As TreeNode = tvProject.Nodes.Add(IO.Path.GetFileName(path))
        root.Tag = m_project
        root.ContextMenuStrip = mnuProject
        For Each a As album In m_project.albums
            Dim album_node As TreeNode = add_album_node(a)
            For Each p As album_item In a.photos
                album_node.Nodes.Add(p.displayname).Tag = p
            Next
        Next
        root.ExpandAll()
    End Sub

    Private Function add_album_node(ByVal a As album) As TreeNode
        Dim node As TreeNode = tvProject.Nodes(0).Nodes.Add(a.shortname)
        node.Tag = a
        node.ContextMenuStrip = mnuAlbum
        Return node
    End Function

    ''' <summary>Adds each readable picture of files as a photo of the album of node.</summary>
    Friend Sub add_photos(ByVal node As TreeNode, ByVal files As String())
        For Each f As String In files
            If IsReadablePicture(f) Then
                Dim p As album_item = CType(node.Tag, album).add_photo(m_project, f)
                node.Nodes.Add(p.displayname).Tag = p
            End If
        Next
        node.Expand()
    End Sub

    ''' <summary>Shows the panel of the node's album or photo, if it has one.</summary>
    Private Sub show_panel(ByVal node As TreeNode)
        If node Is Nothing Then Exit Sub
        If TypeOf node.Tag Is album Then
            m_panel = New uc_album(CType(node.Tag, album))
        ElseIf TypeOf node.Tag Is album_item Then
            m_panel = New uc_photo(CType(node.Tag, album_item))
        Else
            Exit Sub
        End If
        m_panel_node = node
        SplitContainer1.Panel2.Controls.Add(m_panel)
        m_panel.load_data()
    End Sub

    ''' <summary>Writes the shown panel's edits back and removes it.</summary>
    Private Sub close_panel()
        If m_panel Is Nothing Then Exit Sub
        m_panel.save_data()
        m_panel.clean_up()
        If TypeOf m_panel_node.Tag Is album Then m_panel_node.Text = CType(m_panel_node.Tag, album).shortname
        SplitContainer1.Panel2.Controls.Remove(m_panel)
        m_panel.Dispose()
        m_panel = Nothing
    End Sub

    Private Sub tvProject_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvProject.AfterSelect
        close_panel()
        show_panel(e.Node)
    End Sub

    Private Sub tvProject_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvProject.NodeMouseClick
        ' A right click selects the node, so its menu works on it.
        If e.Button = MouseButtons.Right Then tvProject.SelectedNode = e.Node
    End Sub

    Private Sub mnuAddAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddAlbum.Click
        Dim a As New album(Guid.NewGuid.ToString)
        a.shortname = "album" + CStr(m_project.albums.Count + 1)
        m_project.albums.Add(a)
        tvProject.SelectedNode = add_album_node(a)
    End Sub

    Private Sub mnuAddPhotos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddPhotos.Click
        OpenFileDialog1.Filter = build_photo_files_filter()
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            add_photos(tvProject.SelectedNode, OpenFileDialog1.FileNames)
        End If
    End Sub

    Private Sub tvProject_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvProject.DragEnter
        ' Picture files dragged from a file manager are added to the album they are dropped on.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub tvProject_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvProject.DragDrop
        Dim node As TreeNode = tvProject.GetNodeAt(tvProject.PointToClient(New Point(e.X, e.Y)))
        If node IsNot Nothing AndAlso TypeOf node.Tag Is album Then add_photos(node, CType(e.Data.GetData(DataFormats.FileDrop), String()))
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        close_panel()
        m_project.save()
        show_panel(tvProject.SelectedNode)
    End Sub

    Private Sub cmdSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click
        ' The settings dialog saves the project on OK, and the photo panel follows its PayPal setting.
        close_panel()
        Dim f As New project_settings(m_project)
        f.ShowDialog(Me)
        show_panel(tvProject.SelectedNode)
    End Sub

    Private Sub cmdRSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRSS.Click
        Dim f As New frmRSS
        f.Project = m_project
        f.ShowDialog(Me)
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        close_panel()
        m_project.save()
    End Sub
End Class
