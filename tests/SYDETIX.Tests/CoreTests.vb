Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class CoreTests
    ''' <summary>
    ''' A Modbus TCP server on 127.0.0.1: reads each 12-byte request, keeps it and writes what
    ''' reply(request) gives, piece by piece.
    ''' </summary>
    Friend Shared Function Serve(requests As List(Of Byte()), reply As Func(Of Byte(), Byte()())) As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim t As New Thread(Sub()
                                Using client = listener.AcceptTcpClient(), s = client.GetStream()
                                    listener.Stop()
                                    Do
                                        Dim req(11) As Byte
                                        Dim n = 0
                                        While n < 12
                                            Dim r = s.Read(req, n, 12 - n)
                                            If r = 0 Then Exit Sub
                                            n += r
                                        End While
                                        SyncLock requests
                                            requests.Add(req)
                                        End SyncLock
                                        For Each piece In reply(req)
                                            s.Write(piece, 0, piece.Length)
                                            s.Flush()
                                            Thread.Sleep(30)
                                        Next
                                    Loop
                                End Using
                            End Sub)
        t.IsBackground = True
        t.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Friend Shared Function WaitFor(cond As Func(Of Boolean), ms As Integer) As Boolean
        Dim sw = Stopwatch.StartNew()
        While Not cond()
            If sw.ElapsedMilliseconds > ms Then Return False
            Thread.Sleep(5)
        End While
        Return True
    End Function

    Private Shared Function Connected(port As Integer) As ModbusTCP
        Dim c As New ModbusTCP("127.0.0.1", CUShort(port))
        Assert.True(c.Connect())
        Assert.True(WaitFor(Function() c.Connected AndAlso Not c.AsynConnecting, 3000))
        Return c
    End Function

    ' Reading registers: the request is a standard MBAP + PDU frame; a stale reply (other
    ' transaction id) is skipped and a reply split over two segments is put together.
    <Fact>
    Public Sub ModbusTcpReadsRegisters()
        Dim requests As New List(Of Byte())
        Dim port = Serve(requests, Function(q)
                                       Dim stale As Byte() = {q(0), CByte(q(1) Xor 1), 0, 0, 0, 7, q(6), 3, 4, 9, 9, 9, 9}
                                       Dim good As Byte() = {q(0), q(1), 0, 0, 0, 7, q(6), 3, 4, &H12, &H34, &HAB, &HCD}
                                       Return {stale, good.Take(8).ToArray(), good.Skip(8).ToArray()}
                                   End Function)
        Dim c = Connected(port)
        ModAddr = 0
        Try
            c.WriteAsyncData(6200, 2, 3, Nothing)
            Assert.False(c.ReadSuccess)
            Assert.True(WaitFor(Function() c.ReadSuccess, 3000))
            Assert.Equal(New Byte() {&H12, &H34, &HAB, &HCD}, c.ReadData)
            Dim q = requests(0)
            Assert.Equal(New Byte() {0, 0, 0, 6, 0, 3, &H18, &H38, 0, 2}, q.Skip(2).ToArray())
        Finally
            c.DisConnect()
        End Try
    End Sub

    ' Writing a register: ReadData is the echoed value; an exception reply is no success; a new
    ' request gets a new transaction id. DisConnect is safe on a client that never connected.
    <Fact>
    Public Sub ModbusTcpWritesRegister()
        Dim never As New ModbusTCP("127.0.0.1", 1)
        never.DisConnect()
        Dim requests As New List(Of Byte())
        Dim port = Serve(requests, Function(q)
                                       If q(11) = 0 Then Return {New Byte() {q(0), q(1), 0, 0, 0, 3, q(6), &H86, 2}}
                                       Return {q.ToArray()}
                                   End Function)
        Dim c = Connected(port)
        Try
            c.WriteAsyncData(7000, &H1F4, 6, New Byte() {0, 6, &H1B, &H58, 1, &HF4, 0, 0})
            Assert.True(WaitFor(Function() c.ReadSuccess, 3000))
            Assert.Equal(New Byte() {1, &HF4}, c.ReadData)
            Assert.Equal(New Byte() {0, 0, 0, 6, 0, 6, &H1B, &H58, 1, &HF4}, requests(0).Skip(2).ToArray())

            c.WriteAsyncData(7000, 0, 6, Nothing)
            Assert.True(WaitFor(Function() requests.Count = 2, 3000))
            Assert.False(WaitFor(Function() c.ReadSuccess, 300))
            Assert.NotEqual(requests(0).Take(2), requests(1).Take(2))
        Finally
            c.DisConnect()
        End Try
        Assert.False(c.Connected)
    End Sub

    ' The PLC alarm entries of the current language take the PLC functions' names; an unnamed
    ' function keeps "PLCn".
    <Fact>
    Public Sub PLCAlarmTextsFollowPLCFunctionNames()
        Dim oldLang = InitValue(1)
        Dim oldCN() As String = {Config_string_define_CN(183), Config_string_define_CN(184)}
        Dim oldUS = Config_string_define_US(184)
        Dim oldC() As String = {ParaSet.Output106_C(192), ParaSet.Output106_C(193)}
        Dim oldE As String = ParaSet.Output106_E(193)
        Try
            InitValue(1) = "0"
            Config_string_define_CN(183) = "油泵故障"
            Config_string_define_CN(184) = ""
            InitPLCAlarmStr()
            Assert.Equal("192 油泵故障", ParaSet.Output106_C(192))
            Assert.Equal("193 PLC2", ParaSet.Output106_C(193))
            InitValue(1) = "1"
            Config_string_define_US(184) = "Pump"
            InitPLCAlarmStr()
            Assert.Equal("193 Pump", ParaSet.Output106_E(193))
        Finally
            InitValue(1) = oldLang
            Config_string_define_CN(183) = oldCN(0)
            Config_string_define_CN(184) = oldCN(1)
            Config_string_define_US(184) = oldUS
            ParaSet.Output106_C(192) = oldC(0)
            ParaSet.Output106_C(193) = oldC(1)
            ParaSet.Output106_E(193) = oldE
        End Try
    End Sub
End Class
