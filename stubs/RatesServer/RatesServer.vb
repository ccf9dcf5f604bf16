' Stand-in for the rates server from which 028 Ashaho's 料率一括変更 downloads the social-insurance rate
' files (http://kyuyo-data.example/7kyuufile/7shahoritu-*.csv), a server that can't be had here.
' It serves the files of a folder over HTTP: a GET of any host's /path answers the file folder/path,
' 404 where there is none. Ashaho.exe.config names it as the program's HTTP proxy (defaultProxy), so the
' address the code names reaches this machine. Start: mono bin/RatesServer.exe [port [folder]]
' (port 8780 and the rates folder beside the program by default).
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module RatesServer
    Public Const DefaultPort As Integer = 8780

    Public Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), DefaultPort)
        Dim folder As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rates"))
        Console.WriteLine("rates stand-in: serving " & folder & " on port " & port)
        Serve(Listen(port), folder)
    End Sub

    ''' <summary>Serves the folder on the port from a background thread (for tests); returns the listener to Stop.</summary>
    Public Function Start(Optional ByVal port As Integer = DefaultPort, Optional ByVal folder As String = Nothing) As TcpListener
        If folder Is Nothing Then folder = Path.Combine(Path.GetDirectoryName(GetType(RatesServer).Assembly.Location), "rates")
        Dim l As TcpListener = Listen(port)
        Dim t As New Thread(Sub() Serve(l, folder)) With {.IsBackground = True}
        t.Start()
        Return l
    End Function

    Private Function Listen(ByVal port As Integer) As TcpListener
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Return l
    End Function

    Private Sub Serve(ByVal l As TcpListener, ByVal folder As String)
        Do
            Dim c As TcpClient
            Try
                c = l.AcceptTcpClient()
            Catch ex As Exception
                Exit Do            ' the listener was stopped
            End Try
            Using c
                Dim s As NetworkStream = c.GetStream()
                Dim r As New StreamReader(s, Encoding.ASCII)
                Dim request As String = r.ReadLine()
                Do While r.ReadLine() <> ""  ' the headers
                Loop
                ' "GET http://host/path HTTP/1.1" as a proxy is asked, or "GET /path HTTP/1.1"
                Dim target As String = request.Split(" "c)(1)
                Dim p As String = If(target.StartsWith("/"), target, New Uri(target).AbsolutePath)
                Dim file As String = Path.Combine(folder, Uri.UnescapeDataString(p).TrimStart("/"c))
                Dim body() As Byte = Nothing
                If Not p.Contains("..") AndAlso IO.File.Exists(file) Then body = IO.File.ReadAllBytes(file)
                Dim head As String = If(body Is Nothing, "HTTP/1.1 404 Not Found", "HTTP/1.1 200 OK") & vbCrLf &
                    "Content-Length: " & If(body Is Nothing, 0, body.Length) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                Dim h() As Byte = Encoding.ASCII.GetBytes(head)
                s.Write(h, 0, h.Length)
                If body IsNot Nothing Then s.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub
End Module
