''' <summary>
''' Shows a project's RSS items in a ListView and lets the user add, edit or delete them through
''' frmRssEdit. The Project property must be set before the form is used, because it loads m_items
''' and fills the list. Each ListViewItem carries its RSSItem in Tag, so the handlers work on the
''' same objects held in m_items. Items are keyed in m_items by their Guid, which both insertion and
''' deletion rely on. OK passes the collection back through setRSSItems.
''' </summary>
Public Class frmRSS
    Inherits System.Windows.Forms.Form

    Private m_project As tm_project
    Private m_items As Collection
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        m_project.setRSSItems(m_items)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public WriteOnly Property Project() As tm_project
    Set(ByVal Value As tm_project)
        m_project = Value
        ' The items must be loaded before FillList runs, since FillList loops over m_items.
        m_items = m_project.getRSSItems
        FillList()
    End Set
    End Property

    Private Sub FillList()
        Dim lsi As ListViewItem
            Dim item As RSSItem
            lstRSS.Items.Clear()
            For Each item In m_items
                lsi = New ListViewItem(item.Title, "feed")
                lsi.Tag = item
                lstRSS.Items.Add(lsi)
            Next
            ' After a rebuild nothing is selected, so delete stays off until a selection change
            ' turns it back on.
            cmdDel.Enabled = False
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim i As RSSItem
        Dim r As frmRssEdit

        i = New RSSItem
        ' A fresh Guid is needed because it becomes the collection key that cmdDel_Click later
        ' removes by.
        i.Guid = System.Guid.NewGuid.ToString
        i.pubdate = Misc.DHToRFC822(Date.UtcNow)
        r = New frmRssEdit
        r.ItemEdit = i
        r.ShowDialog(Me)
        If r.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' The item is added only on OK; a cancelled new item is simply dropped.
            m_items.Add(i, i.Guid)
            Call FillList()
        End If
        r = Nothing
        i = Nothing
    End Sub

    Private Sub lstRSS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRSS.DoubleClick
        Dim i As RSSItem
        Dim r As frmRssEdit

        ' The dialog edits this object in place, so no re-adding is needed, and FillList only
        ' refreshes the shown titles.
        i = CType(lstRSS.SelectedItems(0).Tag, RSSItem)
        r = New frmRssEdit
        r.ItemEdit = i
        r.ShowDialog(Me)
        If r.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Call FillList()
        End If
        r = Nothing
        i = Nothing
    End Sub

    Private Sub lstRSS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRSS.SelectedIndexChanged
        cmdDel.Enabled = (lstRSS.SelectedItems.Count > 0)
    End Sub

    Private Sub cmdDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDel.Click
        Dim i As RSSItem
        i = CType(lstRSS.SelectedItems(0).Tag, RSSItem)
        ' This works because items were added with their Guid as key.
        m_items.Remove(i.Guid)
        FillList()
    End Sub
End Class
