Public Class sell_tests

    Private Sub sell(ByVal item As album_item)
        Dim f As New sellphoto(item)
        f.Show()
        on_dialog(Function(d) d.GetType.Name.Contains("MessageBox"), Sub(d) d.Close())
        f.Post()
        Dim until As Date = Date.Now.AddSeconds(20)
        Do While f.busy AndAlso Date.Now < until
            Application.DoEvents()
        Loop
        Assert.False(f.busy)
        f.Close()
    End Sub

    <Fact>
    Public Sub sell_posts_the_photo_to_the_sales_service()
        Dim p As New tm_project(Path.Combine(temp_dir(), "p.xml"))
        p.paypal_account = "shop@example.com"
        p.currency = "EUR"
        Dim photo As album_item = New album("a1").add_photo(p, make_png(8, 8))
        photo.caption = "Beach"
        photo.price = 15
        Dim folder As String = temp_dir()
        Dim service As Net.HttpListener = sales_service.start(System.Configuration.ConfigurationManager.AppSettings("sales_service_url"), folder)
        Try
            sell(photo)
        Finally
            service.Close()
        End Try
        Assert.Equal(File.ReadAllBytes(photo.filename), File.ReadAllBytes(Path.Combine(folder, photo.barcode + ".png")))
        Dim details As String = File.ReadAllText(Path.Combine(folder, photo.barcode + ".txt"))
        For Each s As String In {"caption=Beach", "price=15", "currency=EUR", "account=shop@example.com", "code=" + photo.barcode}
            Assert.Contains(s, details)
        Next

        ' With no service listening, the error is shown and busy clears.
        sell(photo)
    End Sub
End Class
