Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class CoreTests
    Inherits ProgramState

    ' Reading registers: the request is a standard MBAP + PDU frame; a stale reply (other
    ' transaction id) is skipped and a reply split over two segments is put together. A listener
    ' of its own, since the controller stand-in sends neither.
    <Fact>
    Public Sub ModbusTcpReadsRegisters()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim q As Byte() = Nothing
        Dim t As New Thread(Sub()
                                Using client = listener.AcceptTcpClient(), s = client.GetStream()
                                    listener.Stop()
                                    q = New IO.BinaryReader(s).ReadBytes(12)
                                    Dim stale As Byte() = {q(0), CByte(q(1) Xor 1), 0, 0, 0, 7, q(6), 3, 4, 9, 9, 9, 9}
                                    Dim good As Byte() = {q(0), q(1), 0, 0, 0, 7, q(6), 3, 4, &H12, &H34, &HAB, &HCD}
                                    For Each piece In {stale, good.Take(8).ToArray(), good.Skip(8).ToArray()}
                                        s.Write(piece, 0, piece.Length)
                                        Thread.Sleep(30)
                                    Next
                                    ' Open until the client closes.
                                    s.ReadByte()
                                End Using
                            End Sub)
        t.IsBackground = True
        t.Start()
        Dim c As New ModbusTCP("127.0.0.1", CUShort(CType(listener.LocalEndpoint, IPEndPoint).Port))
        Assert.True(c.Connect())
        WaitFor(Function() c.Connected AndAlso Not c.AsynConnecting)
        ModAddr = 0
        Try
            c.WriteAsyncData(6200, 2, 3, Nothing)
            Assert.False(c.ReadSuccess)
            WaitFor(Function() c.ReadSuccess)
            Assert.Equal(New Byte() {&H12, &H34, &HAB, &HCD}, c.ReadData)
            Assert.Equal(New Byte() {0, 0, 0, 6, 0, 3, &H18, &H38, 0, 2}, q.Skip(2).ToArray())
        Finally
            c.DisConnect()
        End Try
    End Sub

    ' The PLC alarm entries of the current language take the PLC functions' names; an unnamed
    ' function keeps "PLCn".
    <Fact>
    Public Sub PLCAlarmTextsFollowPLCFunctionNames()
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
    End Sub
End Class
