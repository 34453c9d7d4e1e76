' Stand-in for the servers Quarenia calls, for use on a machine that cannot reach them. It is not
' part of the product. One process answers, by Host header, on port 80 (plain) and 443 (TLS):
'   www.google.com                                  any page: the connectivity probe
'   www.sync-portal.example/configuration/login.php sign-in: "success" when username and password
'                                                   (SHA1 hex) match a line of the user file
'   imagehost.example/configuration/upload.php      stores the Base64 image of a known user and
'                                                   replies with its link (with directurl=True the
'                                                   direct link to the file), else
'                                                   "There was something wrong"
'   imagehost.example/ID and /images/FILE           the stored image's page and the image itself
'   vendor.example/app/version.txt                  the version file
' Arguments: user file, version file, store folder, certificate PEM, key PEM.
Imports System.IO
Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Web

Module Server
    Private userfile, versionfile, store As String
    Private certificate As X509Certificate2
    Private Const Refused As String = "There was something wrong"

    Sub Main(args As String())
        userfile = args(0) : versionfile = args(1) : store = args(2)
        Directory.CreateDirectory(store)
        Dim pem As X509Certificate2 = X509Certificate2.CreateFromPemFile(args(3), args(4))
        certificate = X509CertificateLoader.LoadPkcs12(pem.Export(X509ContentType.Pkcs12), Nothing)
        Dim plain As New TcpListener(IPAddress.Any, 80)
        Dim tls As New TcpListener(IPAddress.Any, 443)
        plain.Start() : tls.Start()
        Console.WriteLine("stand-in server listening on 80 and 443")
        Task.Run(Sub() Accept(plain, False))
        Accept(tls, True)
    End Sub

    Private Sub Accept(listener As TcpListener, secure As Boolean)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Task.Run(Sub() Serve(client, secure))
        Loop
    End Sub

    Private Sub Serve(client As TcpClient, secure As Boolean)
        Try
            Using client
                Dim stream As Stream = client.GetStream()
                If secure Then
                    Dim ssl As New SslStream(stream)
                    ssl.AuthenticateAsServer(certificate)
                    stream = ssl
                End If
                Dim head As String = ReadHead(stream)
                Dim lines As String() = head.Split({vbCrLf}, StringSplitOptions.None)
                Dim request As String() = lines(0).Split(" "c)
                Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each line In lines.Skip(1)
                    Dim colon As Integer = line.IndexOf(":"c)
                    If colon > 0 Then headers(line.Substring(0, colon).Trim()) = line.Substring(colon + 1).Trim()
                Next
                Dim body As Byte() = Array.Empty(Of Byte)()
                If headers.ContainsKey("Content-Length") Then
                    If headers.ContainsKey("Expect") Then Write(stream, Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf))
                    body = New Byte(CInt(headers("Content-Length")) - 1) {}
                    stream.ReadExactly(body, 0, body.Length)
                End If
                Dim host As String = If(headers.ContainsKey("Host"), headers("Host").Split(":"c)(0), "")
                Dim target As String = New Uri("http://x" & If(request(1).StartsWith("/"), request(1), New Uri(request(1)).PathAndQuery)).AbsolutePath
                Dim reply As (Status As String, Type As String, Data As Byte()) = Answer(request(0), host, target, Encoding.ASCII.GetString(body))
                Console.WriteLine($"{request(0)} {host}{target} -> {reply.Status}")
                Write(stream, Encoding.ASCII.GetBytes($"HTTP/1.1 {reply.Status}{vbCrLf}Content-Type: {reply.Type}{vbCrLf}Content-Length: {reply.Data.Length}{vbCrLf}Connection: close{vbCrLf}{vbCrLf}"))
                Write(stream, reply.Data)
            End Using
        Catch ex As Exception
            Console.WriteLine("request failed: " & ex.Message)
        End Try
    End Sub

    Private Function ReadHead(stream As Stream) As String
        Dim head As New StringBuilder()
        Do Until head.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Throw New EndOfStreamException()
            head.Append(ChrW(b))
        Loop
        Return head.ToString().TrimEnd()
    End Function

    Private Sub Write(stream As Stream, data As Byte())
        stream.Write(data, 0, data.Length)
        stream.Flush()
    End Sub

    Private Function Text(value As String) As (String, String, Byte())
        Return ("200 OK", "text/plain", Encoding.ASCII.GetBytes(value))
    End Function

    Private Function KnownUser(form As Specialized.NameValueCollection) As Boolean
        Dim line As String = form("username") & " " & form("password")
        Return File.Exists(userfile) AndAlso File.ReadAllLines(userfile).Any(Function(l) l.Trim() = line)
    End Function

    Private Function Answer(method As String, host As String, target As String, body As String) As (String, String, Byte())
        Dim form = HttpUtility.ParseQueryString(body)
        Select Case host & target
            Case "www.sync-portal.example/configuration/login.php"
                Return Text(If(method = "POST" AndAlso KnownUser(form), "success", "failure"))
            Case "imagehost.example/configuration/upload.php"
                Return Text(Upload(form))
            Case "vendor.example/app/version.txt"
                Return Text(File.ReadAllText(versionfile))
        End Select
        ' Every path on this host gets the same fixed page, unlike the real search site, whose
        ' content differs by path.
        If host = "www.google.com" Then Return ("200 OK", "text/html", Encoding.ASCII.GetBytes("<html><body>stand-in</body></html>"))
        If host = "imagehost.example" Then
            Dim name As String = Path.GetFileName(target)
            Dim image As String = Directory.GetFiles(store, Path.GetFileNameWithoutExtension(name) & ".*").FirstOrDefault()
            If image IsNot Nothing AndAlso target.StartsWith("/images/") Then
                Return ("200 OK", "image/" & Path.GetExtension(image).TrimStart("."c), File.ReadAllBytes(image))
            ElseIf image IsNot Nothing Then
                Return ("200 OK", "text/html", Encoding.ASCII.GetBytes($"<html><body><img src=""/images/{Path.GetFileName(image)}""></body></html>"))
            End If
        End If
        Return ("404 Not Found", "text/plain", Encoding.ASCII.GetBytes("not found"))
    End Function

    ''' <summary>
    ''' Stores the image of a known user under a new name, its extension from the file's signature.
    ''' </summary>
    Private Function Upload(form As Specialized.NameValueCollection) As String
        If Not KnownUser(form) OrElse String.IsNullOrEmpty(form("image")) Then Return Refused
        Dim data As Byte()
        Try
            data = Convert.FromBase64String(form("image"))
        Catch ex As FormatException
            Return Refused
        End Try
        Dim extension As String
        If data.Length > 4 AndAlso data(0) = &H89 AndAlso data(1) = &H50 Then
            extension = ".png"
        ElseIf data.Length > 4 AndAlso data(0) = &HFF AndAlso data(1) = &HD8 Then
            extension = ".jpg"
        ElseIf data.Length > 4 AndAlso data(0) = &H47 AndAlso data(1) = &H49 Then
            extension = ".gif"
        ElseIf data.Length > 4 AndAlso data(0) = &H42 AndAlso data(1) = &H4D Then
            extension = ".bmp"
        Else
            Return Refused
        End If
        Dim id As String = Guid.NewGuid().ToString("N").Substring(0, 10)
        File.WriteAllBytes(Path.Combine(store, id & extension), data)
        If form("directurl") = "True" Then Return "https://imagehost.example/images/" & id & extension
        Return "https://imagehost.example/" & id
    End Function
End Module
