' Update-server stand-in (not the maker's server): a small HTTP listener on 127.0.0.1 answering the
' download page that FrmMain.GetPage ("Online update", 在线更新) reads. The program reaches it
' through its proxy setting (http_proxy=http://127.0.0.1:PORT in stubs/start); no outside address
' is called. The page carries the one link GetPage's pattern looks for, naming the version given at
' start; any other path gets 404.
' Usage: mono UpdateServerStandIn.exe [--port PORT] [--version V1002]   (--port 0 takes a free port)
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServerStandIn
    Sub Main(ByVal args As String())
        Dim port As Integer = 8080
        Dim version As String = "V1002"
        For i = 0 To args.Length - 2 Step 2
            If args(i) = "--port" Then port = CInt(args(i + 1))
            If args(i) = "--version" Then version = args(i + 1)
        Next
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("http 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & " version " & version)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream(), version)
                Catch ex As IOException
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>Reads one request, "GET http://host/path HTTP/1.1" as a proxy gets it or
    ''' "GET /path", and sends the page for a path ending in /ziliao.html.</summary>
    Private Sub Answer(ByVal s As NetworkStream, ByVal version As String)
        Dim reader As New StreamReader(s, Encoding.ASCII)
        Dim request As String = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop
        Dim status As String = "404 Not Found"
        Dim body As String = ""
        Dim parts As String() = If(request, "").Split(" "c)
        If parts.Length >= 2 AndAlso parts(1).EndsWith("/ziliao.html") Then
            status = "200 OK"
            body = "<html><body>" & vbCrLf &
                   "<a href=""soft/shuomingshu/HMC9000" & version & ".rar"">" & version & "</a>" & vbCrLf &
                   "</body></html>" & vbCrLf
        End If
        Dim head As String = "HTTP/1.1 " & status & vbCrLf &
                             "Content-Type: text/html; charset=gb2312" & vbCrLf &
                             "Content-Length: " & body.Length & vbCrLf &
                             "Connection: close" & vbCrLf & vbCrLf
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(head & body)
        s.Write(bytes, 0, bytes.Length)
    End Sub
End Module
