' Stand-in for the sales service that a photo's Sell posts to, which cannot be had here: a small
' HttpListener on 127.0.0.1 that stores each posted photo and its details in a folder of its own
' and answers with what it stored.
'   mono sales_service.exe [folder] [url]   (url defaults to http://127.0.0.1:8765/sell/)
Imports System.IO
Imports System.Net
Imports System.Text

Public Module sales_service

    Public Sub Main(ByVal args As String())
        Dim folder As String = If(args.Length > 0, args(0), "sales")
        Dim url As String = If(args.Length > 1, args(1), "http://127.0.0.1:8765/sell/")
        start(url, folder)
        Console.WriteLine("sales service stand-in on " + url + ", storing in " + Path.GetFullPath(folder))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Listens on url and serves each post on a background thread.</summary>
    Public Function start(ByVal url As String, ByVal folder As String) As HttpListener
        Directory.CreateDirectory(folder)
        Dim listener As New HttpListener
        listener.Prefixes.Add(url)
        listener.Start()
        Dim t As New Threading.Thread(Sub()
                                          While listener.IsListening
                                              Try
                                                  serve(listener.GetContext(), folder)
                                              Catch ex As ObjectDisposedException
                                                  Exit While
                                              Catch ex As Exception
                                                  Console.WriteLine(ex.Message)
                                              End Try
                                          End While
                                      End Sub)
        t.IsBackground = True
        t.Start()
        Return listener
    End Function

    ' Stores the body as <code><extension of name> and the query's details as <code>.txt.
    Private Sub serve(ByVal context As HttpListenerContext, ByVal folder As String)
        Dim q As Specialized.NameValueCollection = context.Request.QueryString
        Dim answer As String
        Dim status As Integer = 200
        If context.Request.HttpMethod <> "POST" OrElse String.IsNullOrEmpty(q("code")) OrElse String.IsNullOrEmpty(q("name")) Then
            status = 400
            answer = "a sale is a POST of the photo with name and code"
        Else
            Dim photo As String = Path.Combine(folder, Path.GetFileName(q("code")) + Path.GetExtension(q("name")))
            Using f As FileStream = File.Create(photo)
                context.Request.InputStream.CopyTo(f)
            End Using
            Dim details As New StringBuilder
            For Each key As String In q.AllKeys
                details.AppendLine(key + "=" + q(key))
            Next
            File.WriteAllText(Path.Combine(folder, Path.GetFileName(q("code")) + ".txt"), details.ToString)
            answer = "stored " + Path.GetFileName(photo) + " (" + CStr(New FileInfo(photo).Length) + " bytes)" + Environment.NewLine + details.ToString
        End If
        Dim buf As Byte() = Encoding.UTF8.GetBytes(answer)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/plain; charset=utf-8"
        context.Response.OutputStream.Write(buf, 0, buf.Length)
        context.Response.Close()
        Console.WriteLine(answer)
    End Sub
End Module
