Imports System.Net.Sockets
Imports System.Net

''' <summary>
''' Modbus TCP client of the "TCP/IP" link. Connects asynchronously like TCPClient1; each
''' WriteAsyncData sends one request (MBAP header + PDU) for function 3, 4, 5 or 6, and the reply
''' with the same transaction id puts its data bytes into ReadData and sets ReadSuccess.
''' </summary>
Public Class ModbusTCP
    ''' <summary>
    ''' Applied, in milliseconds, only when Connect creates a new socket.
    ''' </summary>
    Private Shared _timeout As UInt16 = 1000
    Private tcpAsyCl As Socket
    Private _ip As String
    Private _port As UInt16 = 502
    Private tcpRxBuffer() As Byte = New Byte(259) {}
    ''' <summary>
    ''' Bytes received but not yet taken as a whole reply; a reply may arrive in several segments.
    ''' </summary>
    Private rxData As New List(Of Byte)
    Private _tid As UInt16 = 0
    Private _fun As Byte

    Public AsynConnecting As Boolean = False
    ''' <summary>
    ''' Data bytes of the last reply from index 0: 2 bytes per register for functions 3 and 4,
    ''' the echoed value (2 bytes) for functions 5 and 6.
    ''' </summary>
    Public ReadData() As Byte
    Public ReadSuccess As Boolean = False

    ''' <summary>
    ''' Reads the live socket state. After DisConnect the socket is Nothing, so this returns False.
    ''' </summary>
    Public ReadOnly Property Connected() As Boolean
        Get
            Return If(tcpAsyCl Is Nothing, False, tcpAsyCl.Connected)
        End Get
    End Property

    Public Sub New(ByVal ip As String, ByVal port As UInt16)
        _ip = ip : _port = port
    End Sub

    ''' <summary>
    ''' Only starts the connection and returns at once; Connected turns True when it is made.
    ''' False means a bad address or an exception.
    ''' </summary>
    Public Function Connect() As Boolean
        Try
            Dim ipEntry As IPAddress = Nothing
            If Not IPAddress.TryParse(_ip, ipEntry) Then Return False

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
            AsynConnecting = False
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs on a thread-pool thread. A made connection starts the receive loop.
    ''' </summary>
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        Dim client As Socket = CType(ar.AsyncState, Socket)
        Try
            client.EndConnect(ar)
            client.BeginReceive(tcpRxBuffer, 0, tcpRxBuffer.Length, SocketFlags.None, AddressOf OnReceive, client)
        Catch e As Exception
            ' A failed connect leaves Connected False; the polling loop reconnects.
        End Try
        AsynConnecting = False
    End Sub

    ''' <summary>
    ''' Sends one request. length is the register count for functions 3 and 4 and the value for 5
    ''' and 6. dataBuf is the RTU frame the caller built, or Nothing; only its first byte (the
    ''' address) is used, as the unit id.
    ''' </summary>
    Public Sub WriteAsyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte, ByVal dataBuf() As Byte)
        ReadSuccess = False
        If tcpAsyCl Is Nothing OrElse Not tcpAsyCl.Connected Then Exit Sub
        Dim buffer(11) As Byte
        SyncLock rxData
            ' A new transaction id, so a late reply to an earlier request is not taken for this one.
            _tid = CUShort((_tid + 1) And &HFFFF)
            _fun = FunNum
        End SyncLock
        buffer(0) = _tid >> 8
        buffer(1) = _tid And &HFF
        ' Bytes 2-3: protocol id 0. Bytes 4-5: 6 bytes follow.
        buffer(5) = 6
        buffer(6) = If(dataBuf Is Nothing OrElse dataBuf.Length = 0, ModAddr, dataBuf(0))
        buffer(7) = FunNum
        buffer(8) = startAddress >> 8
        buffer(9) = startAddress And &HFF
        buffer(10) = length >> 8
        buffer(11) = length And &HFF
        Try
            tcpAsyCl.Send(buffer)
        Catch e As Exception
            ' The caller times out; a dropped socket makes Connected False and the loop reconnects.
        End Try
    End Sub

    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim client As Socket = CType(result.AsyncState, Socket)
        Dim n As Integer
        Try
            n = client.EndReceive(result)
        Catch e As Exception
            n = 0
        End Try
        ' 0 bytes: the server closed the connection. Closing ours makes Connected False, so the
        ' next OpenCom connects anew.
        If n = 0 Then
            client.Close()
            Exit Sub
        End If
        SyncLock rxData
            For i As Integer = 0 To n - 1
                rxData.Add(tcpRxBuffer(i))
            Next
            ' Bytes 4-5 of the MBAP header count the bytes after them.
            Do While rxData.Count >= 6 AndAlso rxData.Count >= 6 + (rxData(4) * 256 + rxData(5))
                Dim frame() As Byte = rxData.GetRange(0, 6 + (rxData(4) * 256 + rxData(5))).ToArray()
                rxData.RemoveRange(0, frame.Length)
                ' Only the reply to the last request counts; an exception reply (function + 80h)
                ' is not a success, so the caller times out.
                Dim dataStart As Integer = 10
                Dim dataLen As Integer = 2
                If _fun = 3 Or _fun = 4 Then
                    dataStart = 9
                    If frame.Length > 8 Then dataLen = frame(8)
                End If
                If frame.Length >= dataStart + dataLen AndAlso frame(0) * 256 + frame(1) = _tid AndAlso frame(7) = _fun Then
                    ReadData = New Byte(dataLen - 1) {}
                    Array.Copy(frame, dataStart, ReadData, 0, dataLen)
                    ReadSuccess = True
                End If
            Loop
        End SyncLock
        Try
            client.BeginReceive(tcpRxBuffer, 0, tcpRxBuffer.Length, SocketFlags.None, AddressOf OnReceive, client)
        Catch e As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Safe when never connected. Clearing the socket makes Connected False until Connect is called
    ''' again.
    ''' </summary>
    Public Sub DisConnect()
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
