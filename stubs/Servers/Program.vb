' Stand-in for two outside servers the module calls: the maker's TMS PHP server (baodao.php, baiduCoor.htm; see
' TmsServer.vb) and a text-recognition cloud service (token and OCR endpoints; see OcrServer.vb).
' Usage: Servers.exe [port, default 8765] [data file, default data.json beside the exe]. Listens on 127.0.0.1 only.
Module Program
    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "8765")
        TmsServer.DataFile = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data.json"))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Listening on http://127.0.0.1:" & port & "/, data " & TmsServer.DataFile)
        Do
            Try
                Answer(listener.GetContext())
            Catch ex As Exception
                Console.WriteLine(ex.Message) ' e.g. a request the listener already refused (411) or a client gone
            End Try
        Loop
    End Sub

    Private Sub Answer(c As HttpListenerContext)
        Dim type = "application/json; charset=utf-8", answer As String
        Try
            Dim raw = c.Request.RawUrl, p = c.Request.Url.AbsolutePath
            Dim q = Parse(If(raw.Contains("?"), raw.Substring(raw.IndexOf("?"c) + 1), ""))
            Dim body = New StreamReader(c.Request.InputStream, Encoding.UTF8).ReadToEnd()
            Select Case p
                Case "/tms/server/client/baodao.php" : answer = TmsServer.Baodao(q, body)
                Case "/tms/server/client/baiduCoor.htm" : answer = TmsServer.CoorPage(q) : type = "text/html; charset=utf-8"
                Case "/oauth/2.0/token" : answer = OcrServer.Token(q)
                Case "/rest/2.0/ocr/v1/vehicle_license", "/rest/2.0/ocr/v1/driving_license", "/rest/2.0/ocr/v1/bankcard"
                    answer = OcrServer.Recognize(p.Substring(17), q, Parse(body))
                Case Else : c.Response.StatusCode = 404 : answer = TmsServer.Fail("not found: " & p)
            End Select
        Catch ex As Exception
            c.Response.StatusCode = 500 : answer = TmsServer.Fail(ex.Message)
        End Try
        Console.WriteLine(c.Request.HttpMethod & " " & c.Request.Url.AbsolutePath & " -> " & c.Response.StatusCode)
        Dim bytes = Encoding.UTF8.GetBytes(answer)
        c.Response.ContentType = type
        ' Chunked, not Content-Length: Mono's HttpWebRequest then frees the connection once the body is read, and
        ' the callers never close their responses (with Content-Length the third request waits for a connection).
        c.Response.SendChunked = True
        c.Response.OutputStream.Write(bytes, 0, bytes.Length)
        c.Response.Close()
    End Sub

    ''' <summary>Reads "a=1&amp;b=2" (query string or form body), URL-decoding names and values.</summary>
    Function Parse(s As String) As NameValueCollection
        Dim r As New NameValueCollection
        For Each part In s.Split("&"c)
            Dim i = part.IndexOf("="c)
            If i > 0 Then r(WebUtility.UrlDecode(part.Substring(0, i))) = WebUtility.UrlDecode(part.Substring(i + 1))
        Next
        Return r
    End Function
End Module
