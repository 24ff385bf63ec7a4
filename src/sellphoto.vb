Imports System.Net

''' <summary>
''' Sends a photo and its sale details to the sales service named by the setting
''' sales_service_url of the program's .config file.
''' </summary>
Public Class sellphoto
    Inherits System.Windows.Forms.Form

    ''' <summary>True from Post until the service's answer, or the error, has been shown.</summary>
    Public busy As Boolean
    Private m_item As album_item
    Private WithEvents m_client As New WebClient

    Public Sub New(ByVal item As album_item)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_item = item
        lblStatus.Text = "Sending " + m_item.displayname + " to the sales service..."
    End Sub

    ''' <summary>Sends the photo file with its caption, price, currency, code and the PayPal account, and returns at once.</summary>
    Public Sub Post()
        busy = True
        Dim url As String = System.Configuration.ConfigurationManager.AppSettings("sales_service_url") _
            + "?name=" + Uri.EscapeDataString(m_item.displayname) _
            + "&caption=" + Uri.EscapeDataString(m_item.caption) _
            + "&price=" + CStr(m_item.price) _
            + "&currency=" + Uri.EscapeDataString(m_item.project.currency) _
            + "&code=" + Uri.EscapeDataString(m_item.barcode) _
            + "&account=" + Uri.EscapeDataString(m_item.project.paypal_account)
        m_client.UploadDataAsync(New Uri(url), "POST", IO.File.ReadAllBytes(m_item.filename))
    End Sub

    Private Sub m_client_UploadDataCompleted(ByVal sender As Object, ByVal e As UploadDataCompletedEventArgs) Handles m_client.UploadDataCompleted
        If e.Error Is Nothing Then
            MsgBox(System.Text.Encoding.UTF8.GetString(e.Result), MsgBoxStyle.Information, Me.Text)
        Else
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation, Me.Text)
        End If
        busy = False
    End Sub
End Class
