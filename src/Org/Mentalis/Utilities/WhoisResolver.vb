Namespace Org.Mentalis.Utilities


Public Class WhoisResolver
    '
    ' no creation directly
    '
    Private Sub New()
    End Sub
    '
    ' queries the whois server of the domain's top level domain
    '
    Public Shared Function Whois(ByVal domain As String) As String
        If (domain Is Nothing) Then Throw New ArgumentNullException
        Dim lastPoint As Integer = domain.LastIndexOf(".")
        ' Null, a name with no dot and a name ending in a dot are all rejected here, outside the
        ' Try, so these exceptions reach the caller instead of becoming "Invalid request".
        If (lastPoint < 0 OrElse lastPoint = domain.Length - 1) Then Throw New ArgumentException
        Dim result As String = ""
        Dim socket As System.Net.Sockets.Socket = Nothing
        Try
            ' The text after the last dot picks the server, so "example.co.uk" queries
            ' uk.whois-servers.net on port 43, using the first address resolved.
            Dim tld As String = domain.Substring(lastPoint + 1)
            socket = New System.Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
            socket.Connect(New System.Net.IPEndPoint(System.Net.Dns.Resolve(tld & ".whois-servers.net").AddressList(0), 43))
            socket.Send(System.Text.Encoding.ASCII.GetBytes(domain & ControlChars.CrLf))
            Dim buffer As Byte() = New Byte(1023) {}
            Dim received As Integer = socket.Receive(buffer)
            ' Receive returns 0 once the server closes the connection, so the whole reply is
            ' gathered in 1024-byte ASCII chunks until then.
            Do While (received > 0)
                result &= System.Text.Encoding.ASCII.GetString(buffer, 0, received)
                received = socket.Receive(buffer)
            Loop
            socket.Shutdown(System.Net.Sockets.SocketShutdown.Both)
        Catch
            ' Any failure while resolving, connecting or reading replaces the whole reply here,
            ' including text already received.
            result = "Invalid request"
        End Try
        If (Not socket Is Nothing) Then socket.Close()
        Return result
    End Function
End Class
End Namespace
