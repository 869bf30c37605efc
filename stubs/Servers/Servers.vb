' Stand-ins for every outside server that ZensaFen calls, run on this machine under Mono; stubs/start
' points the real host names at 127.0.0.1. HTTP on port 80 picks the site by the Host header, TLS on
' 443 serves the Enom registrar, and port 43 answers whois. Each site works from the files in
' stubs/data (the folder given as the first argument); the second argument is the registrar's .pfx.
Imports System.Collections.Specialized
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Threading

Module Servers

    Private data As String
    Private certificate As X509Certificate2
    ' The names that the registrar stand-in has registered while it runs.
    Private registered As New HashSet(Of String)

    Sub Main(ByVal args() As String)
        data = args(0)
        certificate = New X509Certificate2(args(1), "")
        Listen(80, AddressOf ServeHttp)
        Listen(443, AddressOf ServeTls)
        Listen(43, AddressOf ServeWhois)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Private Sub Listen(ByVal port As Integer, ByVal serve As Action(Of TcpClient))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(
            Sub()
                Do
                    Dim client As TcpClient = listener.AcceptTcpClient()
                    Dim worker As New Thread(
                        Sub()
                            Try
                                serve(client)
                            Catch ex As Exception
                                Console.Error.WriteLine(ex.Message)
                            Finally
                                client.Close()
                            End Try
                        End Sub)
                    worker.Start()
                Loop
            End Sub)
        accept.IsBackground = True
        accept.Start()
    End Sub

    Private Function Lines(ByVal file As String) As String()
        Return System.IO.File.ReadAllLines(Path.Combine(data, file)).Where(Function(l) l.Trim() <> "").ToArray()
    End Function

    ' ---- whois, port 43 ----

    Private Sub ServeWhois(ByVal client As TcpClient)
        Dim stream = client.GetStream()
        Dim name = New StreamReader(stream, Encoding.ASCII).ReadLine().Trim().ToLower()
        Dim answer As String
        If Taken(name) Then
            answer = "Domain Name: " & name.ToUpper() & vbCrLf & "Status: registered" & vbCrLf
        Else
            answer = "No match for """ & name.ToUpper() & """." & vbCrLf
        End If
        Dim bytes = Encoding.ASCII.GetBytes(answer)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

    Private Function Taken(ByVal name As String) As Boolean
        SyncLock registered
            Return registered.Contains(name) OrElse Lines("whois.txt").Contains(name, StringComparer.OrdinalIgnoreCase)
        End SyncLock
    End Function

    ' ---- HTTP, port 80, and HTTPS, port 443 ----

    Private Sub ServeHttp(ByVal client As TcpClient)
        Serve(client.GetStream())
    End Sub

    Private Sub ServeTls(ByVal client As TcpClient)
        Dim tls As New SslStream(client.GetStream())
        tls.AuthenticateAsServer(certificate)
        Serve(tls)
    End Sub

    ' Reads one request (request line, headers, a body of Content-Length bytes) and answers it.
    Private Sub Serve(ByVal stream As Stream)
        Dim head As New List(Of String)
        Dim line = ReadLine(stream)
        Do While line <> ""
            head.Add(line)
            line = ReadLine(stream)
        Loop
        Dim headers As New NameValueCollection
        For Each h In head.Skip(1)
            headers(h.Substring(0, h.IndexOf(":"))) = h.Substring(h.IndexOf(":") + 1).Trim()
        Next
        Dim body(CInt(If(headers("Content-Length"), "0")) - 1) As Byte
        Dim read = 0
        Do While read < body.Length
            read += stream.Read(body, read, body.Length - read)
        Loop
        Dim target = head(0).Split(" "c)(1)
        Dim page = target.Split("?"c)(0)
        Dim query = Web.HttpUtility.ParseQueryString(If(target.Contains("?"), target.Substring(target.IndexOf("?") + 1), ""))
        Dim form = Web.HttpUtility.ParseQueryString(Encoding.ASCII.GetString(body))
        Dim host = headers("Host").Split(":"c)(0).ToLower()
        Dim answer As Byte() = Nothing
        Dim type = "text/html"
        Select Case host & page
            Case "www.pool.com/Downloads/PoolDeletingDomainsList.zip"
                answer = PoolList()
                type = "application/zip"
            Case "www.vendor.example/expsearch.php"
                answer = Encoding.ASCII.GetBytes(ExpiredSearch(form))
            Case "www.vendor.example/about.php", "vendor.example/about.php"
                answer = Encoding.UTF8.GetBytes(About(query("version"), query("id")))
            Case "www.vendor.example/support.php", "vendor.example/support.php", "www.vendor.example/faq.php", "vendor.example/faq.php", "www.vendor.example/docs.php", "vendor.example/docs.php"
                answer = Encoding.UTF8.GetBytes(System.IO.File.ReadAllText(Path.Combine(data, page.Replace(".php", ".html").TrimStart("/"c))))
            Case "www.product-site.example/register.php"
                ' The licence server stand-in refuses every number.
                answer = Encoding.ASCII.GetBytes("002 The registration number " & query("id") & " is not valid.")
            Case "www.product-site.example/", "www.productsite.example/"
                answer = Encoding.UTF8.GetBytes(System.IO.File.ReadAllText(Path.Combine(data, "product.html")))
            Case "reseller.enom.com/interface.asp"
                answer = Encoding.ASCII.GetBytes(Purchase(form))
                type = "text/plain"
            Case "www.google.com/search"
                answer = Encoding.ASCII.GetBytes(Rank(query("q")))
                type = "text/plain"
            Case "soap.search.msn.com/webservices.asmx"
                answer = Encoding.UTF8.GetBytes(Search(body))
                type = "text/xml; charset=utf-8"
        End Select
        Dim status = If(answer Is Nothing, "404 Not Found", "200 OK")
        If answer Is Nothing Then answer = Encoding.ASCII.GetBytes("Not found")
        Dim reply = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & type & vbCrLf &
                                            "Content-Length: " & answer.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(reply, 0, reply.Length)
        stream.Write(answer, 0, answer.Length)
        stream.Flush()
    End Sub

    Private Function ReadLine(ByVal stream As Stream) As String
        Dim line As New StringBuilder
        Dim b = stream.ReadByte()
        Do While b >= 0 And b <> 10
            If b <> 13 Then line.Append(ChrW(b))
            b = stream.ReadByte()
        Loop
        Return line.ToString()
    End Function

    ' www.pool.com: the deleting list, zipped, as "domain,date" lines made from pool.txt's names and
    ' day offsets (0 is today), with dates written as the program writes today's.
    Private Function PoolList() As Byte()
        Dim text As New StringBuilder
        For Each l In Lines("pool.txt")
            Dim f = l.Split(","c)
            text.Append(f(0) & "," & Date.Today.AddDays(CInt(f(1))).ToShortDateString() & vbCrLf)
        Next
        Dim zipped As New MemoryStream()
        Using zip As New Compression.ZipArchive(zipped, Compression.ZipArchiveMode.Create)
            Using entry As New StreamWriter(zip.CreateEntry("PoolDeletingDomainsList.txt").Open())
                entry.Write(text.ToString())
            End Using
        End Using
        Return zipped.ToArray()
    End Function

    ' www.vendor.example/expsearch.php: the names of expired.txt that hold the keyword, have the
    ' extension, are no longer than length without it, and have a hyphen or a digit only when asked.
    Private Function ExpiredSearch(ByVal form As NameValueCollection) As String
        Dim found As New StringBuilder
        For Each name In Lines("expired.txt")
            Dim dot = name.IndexOf(".")
            If name.Substring(0, dot).Contains(form("keyword").ToLower()) And name.Substring(dot) = form("extension").ToLower() And
               dot <= CInt(form("length")) And (form("hyphen") = "True" Or Not name.Contains("-")) And
               (form("digits") = "True" Or Not name.Any(Function(c) Char.IsDigit(c))) Then
                found.Append(name & ",")
            End If
        Next
        Return found.ToString()
    End Function

    ' www.vendor.example/about.php: the licence server behind it refuses every id (!error2!), and a
    ' version older than version.txt's is out of date (!error3!).
    Private Function About(ByVal version As String, ByVal id As String) As String
        Dim page = System.IO.File.ReadAllText(Path.Combine(data, "about.html"))
        Dim given As Version = Nothing
        If id <> "" Then
            Return page.Replace("{version}", "!error2!")
        ElseIf Not System.Version.TryParse(version, given) OrElse given < New Version(Lines("version.txt")(0).Trim()) Then
            Return page.Replace("{version}", "!error3!")
        End If
        Return page.Replace("{version}", version)
    End Function

    ' reseller.enom.com/interface.asp: command=purchase for the account in accounts.txt; a name
    ' is registered when whois has no record of it.
    Private Function Purchase(ByVal form As NameValueCollection) As String
        Dim name = (form("sld") & "." & form("tld")).ToLower()
        Dim answer = "Command=" & UCase(form("command")) & vbLf
        If Not Lines("accounts.txt").Contains(form("uid") & "," & form("pw")) Then
            Return answer & "ErrCount=1" & vbLf & "Err1=Bad User name or Password" & vbLf
        End If
        SyncLock registered
            If form("command") <> "purchase" OrElse Taken(name) Then
                Return answer & "RRPCode=545" & vbLf & "ErrCount=1" & vbLf & "Err1=Domain " & name & " is not available" & vbLf
            End If
            registered.Add(name)
        End SyncLock
        Return answer & "DomainName=" & name & vbLf & "RRPCode=200" & vbLf & "RRPText=Command completed successfully" & vbLf & "ErrCount=0" & vbLf
    End Function

    ' www.google.com/search?...&q=info:URL: the toolbar rank of the site from ranks.txt, or nothing.
    Private Function Rank(ByVal q As String) As String
        Dim site = q.Replace("info:", "").Replace("http://", "").TrimEnd("/"c).ToLower()
        For Each l In Lines("ranks.txt")
            If l.Split(","c)(0) = site Then Return "Rank_1:1:" & l.Split(","c)(1)
        Next
        Return ""
    End Function

    ' soap.search.msn.com: a SOAP Search answered with the entries of msn.txt (title|description|url)
    ' whose title or description holds every word of the query.
    Private Function Search(ByVal body As Byte()) As String
        Dim fex As XNamespace = "http://schemas.microsoft.com/MSNSearch/2005/09/fex"
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
        Dim words = XDocument.Parse(Encoding.UTF8.GetString(body)).Descendants(fex + "Query").First().Value.ToLower().Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim results = From l In Lines("msn.txt") Let f = l.Split("|"c)
                      Where words.All(Function(w) (f(0) & " " & f(1)).ToLower().Contains(w))
                      Select New XElement(fex + "Result", New XElement(fex + "Title", f(0)), New XElement(fex + "Description", f(1)), New XElement(fex + "Url", f(2)))
        Dim response = New XElement(fex + "SearchResponse", New XElement(fex + "Response", New XElement(fex + "Responses",
                           New XElement(fex + "SourceResponse", New XElement(fex + "Source", "Web"), New XElement(fex + "Total", results.Count()),
                                        New XElement(fex + "Results", results)))))
        Return New XDocument(New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap.NamespaceName), New XElement(soap + "Body", response))).ToString()
    End Function

End Module
