''' <summary>
''' Shows a photo full screen; a click or Escape closes it.
''' </summary>
Public Class picpreview
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal image As Image)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        picFull.Image = image
    End Sub

    Private Sub picFull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFull.Click
        Me.Close()
    End Sub

    Private Sub picpreview_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
