' Stand-in for the vendor's web server stage.vendor.example, which this machine cannot reach. It
' listens on 127.0.0.1 and is reached through http_proxy, so a request line may hold the full URL.
' Usage: VendorServer.exe <port> [latest version, default 3.2.2.0]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module VendorServer
    Sub Main(ByVal args() As String)
        Dim latest As New Version(If(args.Length > 1, args(1), "3.2.2.0"))
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim requestLine As String = reader.ReadLine()
                While reader.ReadLine() <> ""
                End While
                Dim status As String = "200 OK"
                Dim body As String
                Try
                    body = Answer(New Uri(New Uri("http://stage.vendor.example/"), requestLine.Split(" "c)(1)), latest)
                    If body Is Nothing Then status = "404 Not Found" : body = ""
                Catch ex As Exception
                    status = "400 Bad Request" : body = ""
                End Try
                Dim bytes() As Byte = Encoding.UTF8.GetBytes(body)
                Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/html; charset=utf-8" & vbCrLf &
                    "Content-Length: " & bytes.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(bytes, 0, bytes.Length)
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' The reply for a request: checkinternet.php says the server is there, manage.php gives an ad
    ''' page naming the app and version asked for, check4updates.php says whether the version asked
    ''' for is older than the latest. Nothing for any other path.
    ''' </summary>
    Function Answer(ByVal url As Uri, ByVal latest As Version) As String
        Dim query = Web.HttpUtility.ParseQueryString(url.Query)
        Select Case url.AbsolutePath
            Case "/ad/checkinternet.php"
                Return "true"
            Case "/ad/manage.php"
                Dim app As String = Web.HttpUtility.HtmlEncode(query("name") & " " & query("version"))
                Return "<html><body>Thank you for using " & app & ".</body></html>"
            Case "/apps/check4updates.php"
                Return If(New Version(query("version")) < latest, "true", "false")
        End Select
        Return Nothing
    End Function
End Module
