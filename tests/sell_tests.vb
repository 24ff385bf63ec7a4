''' <summary>
''' Sells one photo through its panel to a local sales service, which writes each received image and
''' its details into a folder. It then sells again with the service closed.
''' </summary>
Public Class sell_tests

    <Fact>
    Public Sub sell_posts_the_photo_as_its_panel_shows_it_to_the_sales_service()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        p.paypal_enabled = True
        p.paypal_account = "shop@example.com"
        p.currency = "EUR"
        Dim photo As album_item = New album("a1").add_photo(p, make_png(8, 8))
        Dim host As New Form
        Dim panel As New uc_photo(photo)
        host.Controls.Add(panel)
        host.Show()
        ' The host is set as the application's main form so the sell code acts on it. The final
        ' assertion checks that it is enabled again.
        Qualeria.My.MyProject.Application.ApplicationContext.MainForm = host
        panel.load_data()
        ' The title, price and code shown are sold, with no Save first.
        panel.txtPhotoName.Text = "Beach"
        panel.txtPrice.Text = "15"
        panel.cmdGenCode.PerformClick()
        Dim code As String = panel.txtBarCode.Text
        Dim folder As String = temp_dir()
        Dim service As Net.HttpListener = sales_service.start(System.Configuration.ConfigurationManager.AppSettings("sales_service_url"), folder)
        Try
            ' PerformClick blocks while the sell code shows a message box, so a timer closes the
            ' box.
            on_dialog(Function(d) d.GetType.Name.Contains("MessageBox"), Sub(d) d.Close())
            panel.cmdSell.PerformClick()
        Finally
            service.Close()
        End Try
        ' Files are named after the barcode shown in the panel, and the image must match the
        ' source file byte for byte.
        Assert.Equal(File.ReadAllBytes(photo.filename), File.ReadAllBytes(Path.Combine(folder, code + ".png")))
        Dim details As String = File.ReadAllText(Path.Combine(folder, code + ".txt"))
        For Each s As String In {"caption=Beach", "price=15", "currency=EUR", "account=shop@example.com", "code=" + code}
            Assert.Contains(s, details)
        Next

        ' With no service listening, the error is shown and the main form comes back.
        on_dialog(Function(d) d.GetType.Name.Contains("MessageBox"), Sub(d) d.Close())
        panel.cmdSell.PerformClick()
        Assert.True(host.Enabled)
        host.Close()
    End Sub
End Class
