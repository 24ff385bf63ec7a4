''' <summary>
''' Edits the title, URL and description of one RSS item. Setting ItemEdit copies the item's fields
''' into the text boxes. OK copies them back and closes with DialogResult OK. Cancel closes with
''' Cancel and leaves the item as it was. ItemEdit must be set before OK is pressed, since OK writes
''' into m_item.
''' </summary>
Public Class frmRssEdit
    Inherits System.Windows.Forms.Form

    Private m_item As RSSItem

    ''' <summary>
    ''' The item to edit, set before showing the form. Only OK writes the fields back into it.
    ''' </summary>
    Public WriteOnly Property ItemEdit() As RSSItem
        Set(ByVal Value As RSSItem)
            m_item = Value
            txtTitle.Text = m_item.Title
            txtUrl.Text = m_item.url
            txtDescription.Text = m_item.description
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        m_item.Title = txtTitle.Text
        m_item.url = txtUrl.Text
        m_item.description = txtDescription.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
