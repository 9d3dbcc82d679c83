' Provides a TCP client that connects to one IP address and port and exchanges binary requests and
' replies, reporting progress through the OnRetrunInfo event. Connect only starts an asynchronous
' connect, and ConnectCallback later reports whether it worked. A request can be answered in two
' ways. WriteAsyncData sends the bytes as hex text and posts a receive, and OnReceive stores the
' reply in ReadData and sets ReadSuccess, which callers poll. ReadSyncData blocks until a reply of
' known length arrives, with the length chosen from the function code at write_data(7). Every
' status goes through CallReturnInfo with an InfoNum code, and DisConnect closes the socket so
' Connect can build a new one.
Imports System.Net.Sockets
Imports System.Net
Imports System.Threading

    Public Class TCPClient1
        ''' <summary>
        ''' Shared, so one timeout value applies to every instance. Connect copies it into a new
        ''' socket as milliseconds, so a change made after Connect affects only sockets created
        ''' later.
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
        ''' New Byte(256) gives 257 elements. ReadSyncData replaces the buffer with one of the exact
        ''' reply length, and WriteAsyncData then receives into whatever size it holds at that
        ''' moment.
        ''' </summary>
        Private tcpSyncClBuffer() As Byte = New Byte(256) {}
        ''' <summary>
        ''' ReadByteLen, StartByte and DataByteLen are recomputed by ReadSyncData before each read.
        ''' They hold the whole reply size, the offset of the payload and the payload size.
        ''' </summary>
        Private ReadByteLen As Byte = 2
        Private StartByte As Byte = 9
        Private DataByteLen As Byte = 2


        Public AsynConnecting As Boolean = False
        Public ReadData() As Byte
        Public ReadSuccess As Boolean = False
        Public DataSuccess As Boolean = False
        Public ReadOnly Property Connected() As Boolean
            Get
                ' Reflects the socket's own state. It is False before Connect, False after
                ' DisConnect sets the socket to Nothing, and False once the socket's last
                ' operation found the link down.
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
        ''' Returns True as soon as the attempt is started, not when it succeeds. The outcome
        ''' arrives later through ConnectCallback and the event, and AsynConnecting stays True until
        ''' then. Only a literal address string is accepted, since no host name lookup is done.
        ''' </summary>
        Public Function Connect() As Boolean
            Try
                Dim ipEntry As IPAddress = Nothing

                If Not IPAddress.TryParse(_ip, ipEntry) Then

                    CallReturnInfo(&HFF, &HFF, TCPClient1.InfoNum.Err_IP)
                    Return False
                End If

                tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

                ' These timeouts bound the blocking Receive calls in ReadSyncData, so a silent
                ' peer ends in a caught exception instead of a hang.
                tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, CInt(_timeout))
                tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, CInt(_timeout))
                Dim iep As IPEndPoint = New IPEndPoint(ipEntry, _port)

                AsynConnecting = True
                ' The socket itself is passed as the state object, so the callback completes the
                ' same connect even if the field is replaced meanwhile.
                tcpAsyCl.BeginConnect(iep, New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
                Return True
            Catch e As Exception
                _connected = False
                Return False
            End Try


        End Function
        ''' <summary>
        ''' Clears AsynConnecting, then reports Ok_Connect or Err_ConErr with id 1. EndConnect is
        ''' called in both cases to finish the asynchronous operation, and on the failure path its
        ''' exception is swallowed.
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

                        client.EndConnect(ar)
                    End If

                Catch e As Exception

                End Try

            End If

        End Sub
        ''' <summary>
        ''' Overridable, so a subclass can intercept every status report. Raising the event with no
        ''' handler attached does nothing.
        ''' </summary>
        Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)


            RaiseEvent OnRetrunInfo(id, funNum, InfoNum)

        End Sub
        ''' <summary>
        ''' Passed as the third event argument. Connection and send reports use &amp;HFF for both id
        ''' and funNum, while read reports carry the function code.
        ''' </summary>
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
        ''' Blocks until one whole reply has arrived and returns only its payload in inData. The
        ''' function code at write_data(7) selects the layout: code 3 and unknown codes expect 9
        ''' header bytes plus two bytes per count held in write_data(11), and codes 5 and 6 expect a
        ''' fixed 12-byte reply with 2 data bytes at offset 10.
        ''' </summary>
        Public Function ReadSyncData(ByRef inData() As [Byte]) As Boolean

            Select Case write_data(7)

                Case &H3
                    ' Example: write_data(11) = 4 gives ReadByteLen 17 and DataByteLen 8, copied
                    ' from bytes 9 to 16. ReadByteLen is a Byte, so a count above 123 overflows
                    ' this assignment, and that exception is raised outside the Try below.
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
                    ' Receive may return fewer bytes than asked, so the loop keeps reading into
                    ' the remaining space until the reply is complete. A return of zero means the
                    ' peer closed, and it is turned into an exception so it takes the same path as
                    ' a receive timeout.
                    While got < tcpSyncClBuffer.Length
                        Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
                        If n = 0 Then Throw New SocketException(CInt(SocketError.ConnectionReset))
                        got += n
                    End While
                    inData = New Byte(DataByteLen - 1) {}

                    Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                    Return True


                Catch e As Exception
                    ' On failure inData is left unchanged, and the function code is reported as
                    ' both id and funNum.
                    ReadSyncData = False
                    CallReturnInfo(write_data(7), write_data(7), TCPClient1.InfoNum.Err_ReadFail)
                    Exit Function

                End Try
            Else

                _connected = False
                ReadSyncData = False
                ' Id &H21 marks the case where no connected socket existed when the read was
                ' attempted.
                CallReturnInfo(&H21, write_data(7), TCPClient1.InfoNum.Err_ConErr)
            End If

        End Function
        ''' <summary>
        ''' Sends dataBuf and starts an asynchronous read of the reply without waiting. ReadSuccess
        ''' is cleared here and set by OnReceive, so a caller polling it sees True only after a
        ''' reply to this send.
        ''' </summary>
        Public Sub WriteAsyncData(ByVal dataBuf() As [Byte])
            ReadSuccess = False
            If tcpAsyCl Is Nothing = False AndAlso tcpAsyCl.Connected Then
                Try
                    ' Discards any bytes already waiting, so stale data is not taken as the reply
                    ' to this request.
                    While tcpAsyCl.Available <> 0
                        Dim Size As Integer = tcpAsyCl.Available
                        Dim info As Byte()
                        info = New Byte(Size - 1) {}
                        tcpAsyCl.Receive(info)
                    End While

                    ' BitConverter gives "01-AB"; removing the dashes and adding CRLF sends the
                    ' text "01AB" plus a line break. For bytes {&H01, &HAB} that is 6 UTF-8 bytes.
                    Dim strdata As String = BitConverter.ToString(dataBuf).Replace("-", "")
                    strdata &= vbCrLf
                    Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(strdata)
                    tcpAsyCl.BeginSend(buffer, 0, buffer.Length, System.Net.Sockets.SocketFlags.None, AddressOf OnSend, Nothing)
                    ' Zeroed so that any part of the buffer the reply does not overwrite reads as
                    ' 0 in ReadData.
                    For i As Integer = 0 To tcpSyncClBuffer.Length - 1
                        tcpSyncClBuffer(i) = 0

                    Next
                    DataSuccess = False
                    tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, System.Net.Sockets.SocketFlags.None, AddressOf OnReceive, tcpAsyCl)


                Catch e As Exception
                    ' If the link dropped, the socket is closed and Connect starts a new attempt.
                    ' The current request is not resent.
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
        ''' <summary>
        ''' A received count of zero and a failed EndReceive both count as a read failure. On
        ''' success ReadData copies the whole buffer, not only the received count. So a 10-byte
        ''' reply into the initial 257-byte buffer gives 257 bytes, with zeros after the first 10.
        ''' </summary>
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
                ReadData = New Byte(tcpSyncClBuffer.Length - 1) {}
                Array.Copy(tcpSyncClBuffer, 0, ReadData, 0, ReadData.Length)
                ReadSuccess = True
            End If

        End Sub
        Public Sub DisConnect()
            Dispose()
        End Sub
        ''' <summary>
        ''' Shutdown is attempted only on a connected socket, and its errors are ignored. Setting
        ''' the field to Nothing makes Connected return False and keeps ReadSyncData and
        ''' WriteAsyncData off the closed socket until Connect runs again.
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
