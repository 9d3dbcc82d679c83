' Controller stand-in (not the product): a plain replacement for the SYDETIXA 9100 / SYDETIXS 9120
' controller and the MIO14 (570) module, which cannot be had here. It keeps a register store, loads
' its first image from a data file (stubs/controller.dat) and answers Modbus TCP on 127.0.0.1 and
' Modbus RTU on a serial device, as the program's Common.ReadWriteData builds and parses the frames.
' Usage: mono ControllerStandIn.exe [--model 9100|9120|570] [--tcp PORT] [--serial PATH] [--data FILE]
'   --tcp 0 takes a free port (printed as "tcp 127.0.0.1:PORT"); --tcp -1 serves no TCP.
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module ControllerStandIn
    ''' <summary>Holding registers: function 3 reads, function 6 writes. Function 4 reads them too,
    ''' outside the two string areas.</summary>
    Private Regs(65535) As UShort
    ''' <summary>Coils written by function 5 (remote control).</summary>
    Private Coils(65535) As Boolean
    ''' <summary>The CN and US string words (325 strings × 11 words) as function 6 wrote them, first
    ''' character in the low byte.</summary>
    Private StrCN(3574) As UShort, StrUS(3574) As UShort
    Private ReadOnly StoreLock As New Object

    ' The program reads string word k with function 4 at 32768 + k (CN) and 40960 + k (US), and
    ' writes table index m with function 6 at m + 32768 and m + 40960, i.e. 40884 + k and 52651 + k.
    Private Const StrWords As Integer = 3575
    Private Const CNRead As Integer = 32768, USRead As Integer = 40960
    Private Const CNWrite As Integer = 40884, USWrite As Integer = 52651

    Sub Main(ByVal args As String())
        Dim model As Integer = 0
        Dim tcpPort As Integer = 502
        Dim serialPath As String = ""
        Dim dataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "controller.dat")
        For i = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--model" : model = CInt(args(i + 1))
                Case "--tcp" : tcpPort = CInt(args(i + 1))
                Case "--serial" : serialPath = args(i + 1)
                Case "--data" : dataFile = args(i + 1)
            End Select
        Next
        model = LoadImage(dataFile, model)
        ' 386 holds 9100 or 9120; for anything else the program reads 4111, where 570 means MIO14,
        ' and the MIO14 pages read the model again at 773.
        Select Case model
            Case 9100, 9120
                Regs(386) = model
            Case 570
                Regs(386) = 0
                Regs(4111) = 570
                Regs(773) = 570
            Case Else
                Console.Error.WriteLine("model must be 9100, 9120 or 570")
                Environment.Exit(2)
        End Select
        Console.WriteLine("model " & model)

        If serialPath <> "" Then
            ' Opened as a plain file, so the line is put in raw mode beforehand (stty). Reading and
            ' writing use separate streams, since one shared buffer would send read bytes back.
            Dim port As New FileStream(serialPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            Dim output As New FileStream(serialPath, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Console.WriteLine("serial " & serialPath)
            Dim t As New Thread(Sub() ServeRtu(port, output))
            t.IsBackground = True
            t.Start()
        End If
        If tcpPort >= 0 Then
            Dim listener As New TcpListener(IPAddress.Loopback, tcpPort)
            listener.Start()
            Console.WriteLine("tcp 127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port)
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                Dim t As New Thread(Sub() ServeTcp(client))
                t.IsBackground = True
                t.Start()
            Loop
        End If
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Fills the store from the data file and returns the model: the one given at start,
    ''' else the file's. Lines: "model = N", "version = N", "cn I = text", "us I = text" (string I,
    ''' 0..324, ASCII) and "REGISTER: word word ..." (consecutive holding registers); # starts a
    ''' comment; numbers may be written 0x...</summary>
    Private Function LoadImage(ByVal file As String, ByVal model As Integer) As Integer
        For Each raw In IO.File.ReadAllLines(file)
            Dim line As String = raw.Split("#"c)(0).Trim()
            If line = "" Then Continue For
            If line.Contains("=") Then
                Dim key As String() = line.Substring(0, line.IndexOf("=")).Trim().ToLower().Split(" "c)
                Dim value As String = line.Substring(line.IndexOf("=") + 1).Trim()
                Select Case key(0)
                    Case "model"
                        If model = 0 Then model = Num(value)
                    Case "version"
                        Regs(387) = Num(value)
                    Case "cn", "us"
                        Dim b(21) As Byte
                        Dim chars As Byte() = System.Text.Encoding.ASCII.GetBytes(value)
                        Array.Copy(chars, b, Math.Min(chars.Length, 20))
                        For j = 0 To 10
                            If key(0) = "cn" Then StrCN(Num(key(1)) * 11 + j) = b(2 * j) Or (CUShort(b(2 * j + 1)) << 8)
                            If key(0) = "us" Then StrUS(Num(key(1)) * 11 + j) = b(2 * j) Or (CUShort(b(2 * j + 1)) << 8)
                        Next
                End Select
            Else
                Dim start As Integer = Num(line.Substring(0, line.IndexOf(":")))
                Dim words As String() = line.Substring(line.IndexOf(":") + 1).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                For j = 0 To words.Length - 1
                    Regs(start + j) = Num(words(j))
                Next
            End If
        Next
        Return model
    End Function

    Private Function Num(ByVal s As String) As Integer
        s = s.Trim()
        If s.ToLower().StartsWith("0x") Then Return Convert.ToInt32(s.Substring(2), 16)
        Return CInt(s)
    End Function

    ''' <summary>Answers one request PDU (function code first) with the reply PDU. Routed by
    ''' function code, since the string writes of function 6 lie inside the area function 3 reads as
    ''' PLC data.</summary>
    Private Function Answer(ByVal pdu As Byte()) As Byte()
        Dim f As Byte = pdu(0)
        If pdu.Length < 5 Then Return New Byte() {f Or &H80, 3}
        Dim a As Integer = pdu(1) * 256 + pdu(2)
        Dim n As Integer = pdu(3) * 256 + pdu(4)
        SyncLock StoreLock
            Select Case f
                Case 3, 4
                    If n < 1 Or n > 125 Or a + n > 65536 Then Return New Byte() {f Or &H80, 3}
                    Dim r(1 + 2 * n) As Byte
                    r(0) = f
                    r(1) = 2 * n
                    For i = 0 To n - 1
                        Dim w As UShort = ReadWord(f, a + i)
                        r(2 + 2 * i) = w >> 8
                        r(3 + 2 * i) = w And &HFF
                    Next
                    Return r
                Case 5
                    Coils(a) = (n = &HFF00)
                Case 6
                    WriteWord(a, n)
                Case Else
                    Return New Byte() {f Or &H80, 1}
            End Select
        End SyncLock
        ' Functions 5 and 6 echo the request.
        Dim echo(4) As Byte
        Array.Copy(pdu, echo, 5)
        Return echo
    End Function

    Private Function ReadWord(ByVal f As Byte, ByVal a As Integer) As UShort
        ' Function 4 gives the string words byte-swapped: the program reads them high byte first
        ' and finds the first character there.
        If f = 4 AndAlso a >= CNRead AndAlso a < CNRead + StrWords Then Return Swap(StrCN(a - CNRead))
        If f = 4 AndAlso a >= USRead AndAlso a < USRead + StrWords Then Return Swap(StrUS(a - USRead))
        Return Regs(a)
    End Function

    Private Sub WriteWord(ByVal a As Integer, ByVal v As Integer)
        If a >= CNWrite AndAlso a < CNWrite + StrWords Then
            StrCN(a - CNWrite) = v
        ElseIf a >= USWrite AndAlso a < USWrite + StrWords Then
            StrUS(a - USWrite) = v
        Else
            Regs(a) = v
        End If
    End Sub

    Private Function Swap(ByVal w As UShort) As UShort
        Return (w >> 8) Or ((w And &HFF) << 8)
    End Function

    ''' <summary>Modbus TCP: 7-byte MBAP header (transaction, protocol, length, unit), then the PDU;
    ''' the reply repeats transaction and unit. Any unit is answered.</summary>
    Private Sub ServeTcp(ByVal client As TcpClient)
        Try
            Using client
                Dim s As NetworkStream = client.GetStream()
                Dim head(6) As Byte
                Do While ReadFull(s, head)
                    Dim len As Integer = head(4) * 256 + head(5)
                    If len < 2 Then Exit Do
                    Dim pdu(len - 2) As Byte
                    If Not ReadFull(s, pdu) Then Exit Do
                    Dim r As Byte() = Answer(pdu)
                    Dim o(6 + r.Length) As Byte
                    Array.Copy(head, o, 7)
                    o(2) = 0
                    o(3) = 0
                    o(4) = (r.Length + 1) >> 8
                    o(5) = (r.Length + 1) And &HFF
                    Array.Copy(r, 0, o, 7, r.Length)
                    s.Write(o, 0, o.Length)
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    Private Function ReadFull(ByVal s As Stream, ByVal buf As Byte()) As Boolean
        Dim got As Integer = 0
        Do While got < buf.Length
            Dim n As Integer = s.Read(buf, got, buf.Length - got)
            If n = 0 Then Return False
            got += n
        Loop
        Return True
    End Function

    ''' <summary>Modbus RTU: the program's requests for functions 3 to 6 are 8 bytes with a CRC-16
    ''' (A001h, FFFFh, low byte first). A byte that starts no valid frame is dropped. Any slave address
    ''' is answered and echoed; the reply is sent whole, exactly as long as the program waits for.</summary>
    Private Sub ServeRtu(ByVal port As FileStream, ByVal output As FileStream)
        Dim buf As New List(Of Byte)
        Do
            Dim b As Integer = port.ReadByte()
            If b < 0 Then Exit Do
            buf.Add(CByte(b))
            Do While buf.Count >= 8
                Dim frame As Byte() = buf.GetRange(0, 8).ToArray()
                Dim crc As Integer = Crc16(frame, 6)
                If frame(6) = (crc And &HFF) And frame(7) = (crc >> 8) Then
                    buf.RemoveRange(0, 8)
                    Dim r As Byte() = Answer(frame.Skip(1).Take(5).ToArray())
                    Dim o(r.Length + 2) As Byte
                    o(0) = frame(0)
                    Array.Copy(r, 0, o, 1, r.Length)
                    crc = Crc16(o, r.Length + 1)
                    o(r.Length + 1) = crc And &HFF
                    o(r.Length + 2) = crc >> 8
                    output.Write(o, 0, o.Length)
                    output.Flush()
                Else
                    buf.RemoveAt(0)
                End If
            Loop
        Loop
    End Sub

    Private Function Crc16(ByVal b As Byte(), ByVal count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i = 0 To count - 1
            crc = crc Xor b(i)
            For k = 1 To 8
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return crc
    End Function
End Module
