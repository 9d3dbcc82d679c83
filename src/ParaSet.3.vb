Imports System.Net.Sockets
Imports System.Net
Imports System.Threading
Partial Module ParaSet
    ''' <summary>
    ''' Each member has an explicit value, so reordering or inserting members does not renumber the
    ''' existing ones.
    ''' </summary>
    Public Enum ECUDisplay
        不使用 = 0
        滑油压力 = 1
        冷却液温度 = 2
        滑油温度 = 3
        冷却液液位 = 4
        冷却液压力 = 5
        燃油压力 = 6
        燃油温度 = 7
        进气口温度 = 8
        排气口温度 = 9
        涡轮压力 = 10
        左排气温度 = 11
        右排气温度 = 12
        低温冷却水温 = 13
        低温冷却水压 = 14
        负载百分比 = 15
        ECU温度 = 16
        海水压力 = 17
        扭矩百分比 = 18
        燃油消耗 = 19
        累计燃油消耗 = 20
        保留0 = 21
        保留1 = 22
        油门踏板位置 = 23
        燃油滤压力差 = 24
        滑油滤压力差 = 25
        曲轴箱压力 = 26
        进气压力 = 27
        齿轮箱压力 = 28
        轨压 = 29
        运行小时 = 30
        尿素液位 = 31
        尿素温度 = 32
        SCR前排温 = 33
        SCR后排温 = 34
    End Enum
    ''' <summary>
    ''' Members are used as keys into Info(...) to get display text, as in the USB_HID error box. A
    ''' number must keep pointing at the same message.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸停机 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        分闸报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        自定义 = 72
        确定要读取配置吗 = 73
        请重新设置 = 74
        同样的设置已经存在DIN16_1输入口 = 75
        同样的设置已经存在DIN16_2输入口 = 76
        警告报警事件 = 77
        HMP300和AIN8报警 = 78
        PLC报警 = 79
        减载报警 = 80
        报警 = 81
    End Enum
End Module

    ''' <summary>
    ''' Connects asynchronously. Connection and I/O outcomes are reported through OnRetrunInfo with
    ''' an InfoNum code, not through return values.
    ''' </summary>
    Public Class TCPClient1
        ''' <summary>
        ''' Shared, so setting Timeout on any instance changes it for all of them. It is applied, in
        ''' milliseconds, only when Connect creates a new socket.
        ''' </summary>
        Private Shared _timeout As UInt16 = 1000
        Private tcpAsyCl As Socket
        Private tcpSyncBuffer() As Byte
        Private Shared connectDone As ManualResetEvent = New ManualResetEvent(False)
        Private _connected As Boolean = False
        Private _ip As String
        Private _port As UInt16 = 9090

        Private write_data() As Byte
        Public Event OnRetrunInfo As RetrunInfo
        ''' <summary>
        ''' This holds 257 bytes (0 to 256). ReadSyncData replaces it with a buffer sized exactly to
        ''' one reply, and later async receives then use that smaller size.
        ''' </summary>
        Private tcpSyncClBuffer() As Byte = New Byte(256) {}
        Private ReadByteLen As Byte = 2
        Private StartByte As Byte = 9
        Private DataByteLen As Byte = 2


        Public AsynConnecting As Boolean = False
        Public ReadData() As Byte
        Public ReadSuccess As Boolean = False
        Public DataSuccess As Boolean = False
        ''' <summary>
        ''' Reads the live socket state rather than _connected. After DisConnect the socket is
        ''' Nothing, so this returns False.
        ''' </summary>
        Public ReadOnly Property Connected() As Boolean
            Get
                Return If(tcpAsyCl Is Nothing, False, tcpAsyCl.Connected)
            End Get
        End Property

        Public Property Timeout() As UInt16
            Get
                Return _timeout
            End Get
            Set(ByVal value As UInt16)
                _timeout = value
            End Set
        End Property

        Public Sub New(ByVal ip As String, ByVal port As UInt16)
            _ip = ip : _port = port
        End Sub
        ''' <summary>
        ''' Only starts the connection. The result arrives later in ConnectCallback as Ok_Connect or
        ''' Err_ConErr. Here False covers only a bad address or an exception.
        ''' </summary>
        Public Function Connect() As Boolean
            Try
                Dim ipEntry As IPAddress = Nothing

                If Not IPAddress.TryParse(_ip, ipEntry) Then

                    CallReturnInfo(&HFF, &HFF, TCPClient1.InfoNum.Err_IP)
                    Return False
                End If

                tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

                tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, CInt(_timeout))
                tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, CInt(_timeout))
                Dim iep As IPEndPoint = New IPEndPoint(ipEntry, _port)

                ' Set before BeginConnect so callers can see an attempt is in flight.
                ' ConnectCallback clears it.
                AsynConnecting = True
                tcpAsyCl.BeginConnect(iep, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
                Return True
            Catch e As Exception
                _connected = False
                Return False
            End Try


        End Function
        ''' <summary>
        ''' Runs on a thread-pool thread, so OnRetrunInfo handlers fire off the UI thread and must
        ''' marshal before touching Windows Forms controls.
        ''' </summary>
        Private Sub ConnectCallback(ByVal ar As IAsyncResult)
            ' Retrieve the socket from the state object.

            AsynConnecting = False
            Dim client As Socket = CType(ar.AsyncState, Socket)

            If client.Connected Then
                CallReturnInfo(&HFF, &HFF, TCPClient1.InfoNum.Ok_Connect)
                ' Complete the connection.

                client.EndConnect(ar)
            Else


                CallReturnInfo(&H1, &HFF, TCPClient1.InfoNum.Err_ConErr)

                Try
                    If client IsNot Nothing Then

                        ' Completes the async operation. The exception it raises for the failed
                        ' connect is swallowed because the failure has already been reported.
                        client.EndConnect(ar)
                    End If

                Catch e As Exception

                End Try

            End If

        End Sub
        Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)


            RaiseEvent OnRetrunInfo(id, funNum, InfoNum)

        End Sub
        Public Enum InfoNum
            Ok_Connect = 0
            Err_IP = 1
            Err_ConTimeout = 2
            Err_ConErr = 3
            Err_SendFail = 4
            Err_ReadFail = 5
        End Enum
        Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)
        Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
        End Function
        ''' <summary>
        ''' Reply size and data offset are derived from the request frame in write_data: byte 7 is
        ''' the function code and byte 11 the count. For example, code 3 with count 4 reads 17 bytes
        ''' and returns the 8 bytes starting at offset 9. Codes 5 and 6 read 12 bytes and return 2
        ''' bytes at offset 10.
        ''' </summary>
        Public Function ReadSyncData(ByRef inData() As [Byte]) As Boolean

            Select Case write_data(7)

                Case &H3
                    ' ReadByteLen is a Byte, so a count above 123 raises OverflowException here,
                    ' before the socket is touched.
                    ReadByteLen = write_data(11) * 2 + 9
                    StartByte = 9
                    DataByteLen = write_data(11) * 2
                Case &H6
                    ReadByteLen = 12
                    StartByte = 10
                    DataByteLen = 2
                Case &H5
                    ReadByteLen = 12
                    StartByte = 10
                    DataByteLen = 2
                Case Else
                    ReadByteLen = write_data(11) * 2 + 9
                    StartByte = 9
                    DataByteLen = write_data(11) * 2
            End Select
            If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected Then
                Try

                    tcpSyncClBuffer = New Byte(ReadByteLen - 1) {}

                    Dim got As Integer = 0
                    While got < tcpSyncClBuffer.Length
                        Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                        If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                        got += n
                    End While
                    inData = New Byte(DataByteLen - 1) {}

                    Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                    Return True


                Catch e As Exception
                    ReadSyncData = False
                    ' The function code is passed as both id and funNum.
                    CallReturnInfo(write_data(7), write_data(7), TCPClient1.InfoNum.Err_ReadFail)
                    Exit Function

                End Try
            Else

                _connected = False
                ReadSyncData = False
                CallReturnInfo(&H21, write_data(7), TCPClient1.InfoNum.Err_ConErr)
            End If

        End Function
        ''' <summary>
        ''' Pending bytes are drained first so the reply captured below is not mixed with earlier
        ''' unread data.
        ''' </summary>
        Public Sub WriteAsyncData(ByVal dataBuf() As [Byte])
            ReadSuccess = False
            If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected Then
                Try
                    While tcpAsyCl.Available <> 0
                        Dim Size As Integer = tcpAsyCl.Available
                        Dim info As Byte()
                        info = New Byte(Size - 1) {}
                        tcpAsyCl.Receive(info)
                    End While

                    ' The frame goes out as uppercase hex text ending in CRLF. For example, {&H01,
                    ' &H03} is sent as "0103" followed by vbCrLf.
                    Dim strdata As String = BitConverter.ToString(dataBuf).Replace("-", "")
                    strdata &= vbCrLf
                    Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(strdata)
                    tcpAsyCl.BeginSend(buffer, 0, buffer.Length, System.Net.Sockets.SocketFlags.None, AddressOf OnSend, Nothing)
                    ' Zeroed so any part of the buffer the reply does not fill reads as 0 in
                    ' ReadData.
                    For i As Integer = 0 To tcpSyncClBuffer.Length - 1
                        tcpSyncClBuffer(i) = 0

                    Next
                    DataSuccess = False
                    ' Completion runs on a thread-pool thread. Callers learn of it only by polling
                    ' ReadSuccess, which was reset to False at the top of this method.
                    tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, System.Net.Sockets.SocketFlags.None, AddressOf OnReceive, tcpAsyCl)


                Catch e As Exception
                    ' A send or receive error triggers a reconnect only if the socket has actually
                    ' dropped.
                    If tcpAsyCl.Connected = False Then
                        tcpAsyCl.Close()
                        Connect()

                    End If
                End Try

            End If

        End Sub
        Private Sub OnSend(ByVal result As IAsyncResult)
            Try
                tcpAsyCl.EndSend(result)
            Catch e As Exception
                CallReturnInfo(&HFF, &HFF, TCPClient1.InfoNum.Err_SendFail)

            End Try
        End Sub
        Private Sub OnReceive(ByVal result As IAsyncResult)
            Dim received As Integer = 0
            Try
                received = CType(result.AsyncState, Socket).EndReceive(result)
            Catch e As Exception
                received = 0
            End Try

            If received = 0 Then

                ReadSuccess = False
                CallReturnInfo(&HFF, &HFF, TCPClient1.InfoNum.Err_ReadFail)
            Else
                ' ReadData always gets the full buffer length, not just the bytes received.
                ReadData = New Byte(tcpSyncClBuffer.Length - 1) {}
                Array.Copy(tcpSyncClBuffer, 0, ReadData, 0, ReadData.Length)
                ReadSuccess = True
            End If

        End Sub
        Public Sub DisConnect()
            Dispose()
        End Sub
        ''' <summary>
        ''' Shutdown errors are ignored so Close still runs. Clearing the field makes Connected
        ''' False and disables sends until Connect is called again.
        ''' </summary>
        Protected Sub Dispose()
            If tcpAsyCl IsNot Nothing Then
                If tcpAsyCl.Connected Then
                    Try
                        tcpAsyCl.Shutdown(SocketShutdown.Both)
                    Catch e As Exception

                    End Try
                End If
                tcpAsyCl.Close()
                tcpAsyCl = Nothing
            End If

        End Sub
    End Class
