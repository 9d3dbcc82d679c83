''' <summary>
''' Shared helpers for a configuration tool that reaches a controller over a serial port, a USB HID
''' link or Modbus TCP, plus number conversion, display and name-encoding routines. OpenCom chooses
''' the link from InitValue(2) and sets ComStyle and USB_Com. ReadWriteData, ReadWriteData1 and
''' ReadWriteZiKu branch on those values. They build Modbus frames checked with Calc_CRC, wait on
''' the Tmr_Rxd timeout and store returned registers in InData at offsets keyed by start address,
''' and ReadModConfig drives a fixed sequence of these reads. The CRC state lives in the globals
''' CRCH and CRCL, so each frame resets them to FF before feeding bytes, and the name routines rely
''' on ReadWords having filled StrWord from fonts.h first.
''' </summary>
Module Common
    ''' <summary>
    ''' Single timeout timer shared by every wait loop. Each loop clears Tmr_Rxd_Flag, sets Interval
    ''' and enables the timer; Tmr_Rxd_Tick then raises the flag once and switches the timer off.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer

    ' 功能：打开通讯
    Public Function OpenCom() As Boolean
        ' Three modes come from InitValue(2): "USB", "TCP/IP", or any other text, which is taken
        ' as a serial port name. Each mode shuts the other links first and sets ComStyle to 2, 3
        ' or 1 for the read routines. For TCP, True only means Connect returned without throwing.
        Try
            If InitValue(2) = "USB" Then
                If COM.IsOpen Then COM.Close()
                USB_Com = True
                ComStyle = 2
                ' Any TCP client is dropped, so a later TCP/IP selection builds a fresh one.
                If Not TCPClient Is Nothing Then
                    If TCPClient.Connected Then TCPClient.DisConnect()
                    TCPClient = Nothing
                End If

            ElseIf InitValue(2) = "TCP/IP" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                ComStyle = 3
                USB_Com = False
                If Not TCPClient Is Nothing Then
                    ' An already connected client is reused as it is, and the IP address box is
                    ' not read again.
                    If TCPClient.Connected Then
                        Com_Err = False
                        Return True
                    End If
                    ' While an asynchronous connect is still pending, the call reports failure
                    ' instead of starting a second connect; the caller has to try again later.
                    If TCPClient.AsynConnecting Then
                        Return False
                    End If

                    ' A stale, unconnected client is discarded before a new one is made.
                    TCPClient.DisConnect()
                    TCPClient = Nothing
                End If
                Dim IpAddr As String
                IpAddr = FrmMain.IpAddr1.IpAddress
                ' Port 502 is the standard Modbus TCP port. The address comes from the IP box on
                ' the main form each time a new client is created.
                TCPClient = New ModbusTCP(IpAddr, 502)
                TCPClient.Connect()
            Else
                ' Anything other than USB or TCP/IP is used directly as a serial port name; for
                ' example, a setting of COM3 opens COM3.
                If Not TCPClient Is Nothing Then
                    If TCPClient.Connected Then TCPClient.DisConnect()
                    TCPClient = Nothing
                End If
                USB_Com = False
                ComStyle = 1
                If COM.IsOpen Then
                    ' If the open port is the configured one, it is kept. A different open port is
                    ' closed and reopened under the new name.
                    If COM.PortName <> InitValue(2) Then
                        COM.Close()
                    Else
                        Com_Err = False
                        Return True
                    End If
                ElseIf Com_Err And COM.PortName = InitValue(2) Then
                    Return False
                End If
                COM.PortName = InitValue(2)
                ' Only the port name is set here; baud rate and the other port settings are
                ' whatever COM already holds.
                COM.Open()
            End If
            Com_Err = False
            Return True
        Catch ex As Exception
            ' Any failure sets Com_Err. The read routines check it before each frame, and it stops
            ' a retry on the same serial port name.
            Com_Err = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    '16位有符号数转换
    Public Function Cint16(ByVal Data As UInt16) As Int16
        ' Reads a 16-bit register as two's complement. Values below 0x8000 come back unchanged;
        ' otherwise 65536 is subtracted, so 0xFFFE gives -2 and 0x8000 gives -32768.
        If Data < &H8000 Then
            Return Data
        Else
            Return Convert.ToInt16(Data - &H10000)
        End If
    End Function

    Public Function Cuint16(ByVal Data As Int16) As UInt16
        ' Inverse of Cint16. A negative value gets 65536 added, so -2 becomes 65534 (0xFFFE).
        If Data < 0 Then
            Return Convert.ToUInt16(&H10000 + Data)
        Else
            Return Convert.ToUInt16(Data)
        End If
    End Function


    '32位有符号数转换
    Public Function Cint32(ByVal Data As UInt32) As Int32
        ' Same two's-complement mapping at 32 bits: 0xFFFFFFFF gives -1 and 0x80000000 gives the
        ' Int32 minimum.
        If Data < &H80000000L Then
            Return Convert.ToInt32(Data)
        Else
            Return Convert.ToInt32(Data - &H100000000)
        End If
    End Function

    '32位有符号数组合
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        ' Joins a high and a low register into one signed value. H16 is multiplied by a UInt32 so
        ' the product is 32-bit; for example, H16 = 0xFFFF and L16 = 0xFFFE give 0xFFFFFFFE, then
        ' -2.
        Return Cint32(H16 * Convert.ToUInt32(65536) + L16)
    End Function

    '32位无符号数组合
    Public Function CU16toUInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As UInt32
        ' Same join without the sign step: H16 is shifted into the top half, so 1 and 2 give
        ' 65538.
        Return (CUInt(H16) << 16) + L16
    End Function


    ''' <summary>
    ''' Returns False when OpenCom, the first block (or the MIO14 block) or ReadPLCData fails. Only
    ''' the first block decides whether the rest is read; a later failed block leaves the progress
    ''' bar unchanged and the reads continue.
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        ' A model name in InitValue(0) other than the three handled here reads nothing and returns
        ' False.
        Dim ReadOK As Boolean = False
        ' Exit Function here returns the default False before any frame is sent.
        If Not OpenCom() Then Exit Function
        If InitValue(0) = "SYDETIXA" Or InitValue(0) = "SYDETIXS" Then
            ' Each call reads a block of holding registers (function 3), which ReadWriteData
            ' splits into chunks. During a configuration read the start address alone picks where
            ' the block lands in InData. The addresses and lengths here must therefore stay in
            ' step with the offset table in ReadWriteData.
            If ReadWriteData(ModAddr, 3, 5000, 12) Then
                ReadOK = True
                FrmMain.ToolStripProgressBar1.Value = 5
                If ReadWriteData(ModAddr, 3, 5200, 106) Then FrmMain.ToolStripProgressBar1.Value = 10
                If ReadWriteData(ModAddr, 3, 5700, 91) Then FrmMain.ToolStripProgressBar1.Value = 15
                If ReadWriteData(ModAddr, 3, 6000, 15) Then FrmMain.ToolStripProgressBar1.Value = 20
                If ReadWriteData(ModAddr, 3, 6200, 450) Then FrmMain.ToolStripProgressBar1.Value = 25
                If ReadWriteData(ModAddr, 3, 7000, 198) Then FrmMain.ToolStripProgressBar1.Value = 30
                If ReadWriteData(ModAddr, 3, 7500, 140) Then FrmMain.ToolStripProgressBar1.Value = 35
                If ReadWriteData(ModAddr, 3, 8100, 900) Then FrmMain.ToolStripProgressBar1.Value = 40
                If ReadWriteData(ModAddr, 3, 9600, 2070) Then FrmMain.ToolStripProgressBar1.Value = 45
                If ReadWriteData(ModAddr, 3, 12500, 352) Then FrmMain.ToolStripProgressBar1.Value = 50
                If ReadWriteData(ModAddr, 3, 13500, 320) Then FrmMain.ToolStripProgressBar1.Value = 55
                If ReadWriteData(ModAddr, 3, 14500, 1440) Then FrmMain.ToolStripProgressBar1.Value = 60
                If ReadWriteData(ModAddr, 3, 17000, 160) Then FrmMain.ToolStripProgressBar1.Value = 65
                If ReadWriteData(ModAddr, 3, 17500, 315) Then FrmMain.ToolStripProgressBar1.Value = 66
                If ReadWriteData(ModAddr, 3, 18500, 552) Then FrmMain.ToolStripProgressBar1.Value = 67

                ' The block at 17000 is read a second time here, after 18500. Both reads land at
                ' the same InData offset, 6961, because the offset depends only on the start
                ' address.
                If ReadWriteData(ModAddr, 3, 17000, 160) Then FrmMain.ToolStripProgressBar1.Value = 68
                If ReadWriteData(ModAddr, 3, 20000, 220) Then FrmMain.ToolStripProgressBar1.Value = 69
                ' The blocks at 3800 and 9200 sit after 20000 in InData even though their
                ' addresses are lower, because the offset table places them at 7341 and 7541.
                If ReadWriteData(ModAddr, 3, 3800, 200) Then FrmMain.ToolStripProgressBar1.Value = 70
                If ReadWriteData(ModAddr, 3, 9200, 240) Then FrmMain.ToolStripProgressBar1.Value = 72
                If ReadWriteData(ModAddr, 3, 20250, 205) Then FrmMain.ToolStripProgressBar1.Value = 73
                If ReadWriteData(ModAddr, 3, 20500, 65) Then FrmMain.ToolStripProgressBar1.Value = 74
                If ReadWriteData(ModAddr, 3, 20600, 65) Then FrmMain.ToolStripProgressBar1.Value = 75
                ' The last two blocks use ReadWriteData1 with function 4 (input registers). Each
                ' 3575-word block goes to the tail of InData, at 8116 and 11691.
                If ReadWriteData1(ModAddr, 4, 32768, 3575) Then FrmMain.ToolStripProgressBar1.Value = 80


                If ReadWriteData1(ModAddr, 4, 40960, 3575) Then FrmMain.ToolStripProgressBar1.Value = 90
                ' PLC data is fetched only during a configuration read. Its failure is the only
                ' late failure that turns the result to False.
                If ComCmd.RConfig Then
                    If Not ReadPLCData() Then
                        Return False
                    End If
                End If
            End If
        ElseIf InitValue(0) = "MIO14" Then
            ' The MIO14 model has a single 134-word block at 12288, which the offset table maps to
            ' InData index 0. The progress bar is set to 50 only when no configuration write is in
            ' progress.
            If ReadWriteData(ModAddr, 3, 12288, 134) Then
                ReadOK = True
                If Not ComCmd.WConfig Then FrmMain.ToolStripProgressBar1.Value = 50
            End If
        End If
        Return ReadOK
    End Function

    ' 功能：读写数据
    ' 入口：地址 功能号 起始装置码 数量 字节数(装置类型 起始设定号码)
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' Sends one request per chunk and, for reads, waits for the reply and stores its 16-bit
        ' words in InData. Functions 5 and 6 still put the count field in the frame, so for them
        ' DataLeng is the value to write and an 8-byte echo is expected. Returns True when the
        ' last frame handled was accepted, and sets ComData_Err to the opposite. A ByteNum passed
        ' in is the expected reply length of the first chunk only.
        Dim XyBuf() As Byte
        Dim RunTmr As UInt16 = 0
        Dim C_Num As UInt16
        Dim ResetFlag As Boolean = False
        Dim i As UInt16, StaAddr As UInt16
        ' ReadTimes counts attempts for the whole call: three in all, shared by every chunk.
        ' WriteTimes is reused as the index of the first data byte in a reply.
        Dim ReadTimes As Byte = 3, WriteTimes As Byte = 3
        Dim Off_DP As UInt16 = 0
        Dim Num3 As UInt16
        ' Any runtime error, such as an index outside InData or a closed port, jumps to Ending
        ' with ResetFlag as last set.
        On Error GoTo Ending
        ' Com_Hold stays raised for the duration of the exchange and is lowered at Ending.
        Com_Hold = True
        ' Over USB each call takes a new YzCode, cycling from 1 to 255, and sends it in the
        ' address byte in place of Addr. Chunks are 93 registers over USB and 120 over serial or
        ' TCP.
        If USB_Com Then
            Num3 = 93
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            Num3 = 120
        End If
        Do
            ' Only reads (functions 3 and 4) are split; any other function sends DataLeng as it
            ' is. For example, 450 words over serial go out as 120, 120, 120 and 90, with RunTmr
            ' at 0, 120, 240 and 360.
            If (DataLeng > Num3 And FunNum = 3) Or (DataLeng > Num3 And FunNum = 4) Then
                C_Num = Num3
            Else
                C_Num = DataLeng
            End If
' Re4 is the retry point. A failed or timed-out attempt jumps back here and resends the same
' chunk, keeping C_Num and RunTmr.
Re4:
            ResetFlag = False
            ' A failed OpenCom or a dropped TCP connection ends the call with False before
            ' anything is sent.
            If Com_Err Then Exit Do
            If ComStyle = 3 AndAlso Not TCPClient Is Nothing Then
                If Not TCPClient.Connected Then Exit Do
            End If
            ' ByteNum is the full expected reply length, StaAddr the number of data bytes to copy
            ' and WriteTimes where they start. For example, 120 registers give ByteNum 245 and
            ' StaAddr 240, with data starting at byte 3.
            If ByteNum = 0 Then
                If FunNum = 3 Or FunNum = 4 Then
                    ByteNum = C_Num * 2 + 5
                    StaAddr = ByteNum - 5
                    WriteTimes = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    StaAddr = ByteNum - 6
                    WriteTimes = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    StaAddr = ByteNum - 6
                    WriteTimes = 3
                End If
            Else
                ' With a caller-given ByteNum, function 12 takes data from byte 2 and counts all
                ' but 4 bytes as data. Any other function assumes a 3-byte header and a 2-byte
                ' CRC.
                If FunNum = 12 Then
                    StaAddr = ByteNum - 4
                    WriteTimes = 2
                Else
                    StaAddr = ByteNum - 5
                    WriteTimes = 3
                End If
            End If
            ' Every request has the same 8-byte layout: address, function, start address high then
            ' low (moved on by RunTmr for each chunk), count or value high then low, and the CRC.
            ReDim XyBuf(7)
            XyBuf(0) = Addr
            XyBuf(1) = FunNum
            XyBuf(2) = (StartAddr + RunTmr) >> 8
            XyBuf(3) = (StartAddr + RunTmr) And &HFF
            XyBuf(4) = C_Num >> 8 And &HFF
            XyBuf(5) = C_Num And &HFF
            ' CRCH and CRCL are globals shared with Calc_CRC, so they are reset to FF before each
            ' frame. Modbus RTU sends the CRC low byte first.
            CRCH = &HFF
            CRCL = &HFF
            Calc_CRC(XyBuf(0))
            Calc_CRC(XyBuf(1))
            Calc_CRC(XyBuf(2))
            Calc_CRC(XyBuf(3))
            Calc_CRC(XyBuf(4))
            Calc_CRC(XyBuf(5))
            XyBuf(6) = CRCL
            XyBuf(7) = CRCH
            If USB_Com Then
                ' Over USB a failed WriteReport (return value 0) is retried once after 5 ms; a
                ' second failure ends the call with False.
                If Num3 > 93 Then Exit Do
                If USB_HID.WriteReport(XyBuf) = 0 Then   '发送通讯帧
                    System.Threading.Thread.Sleep(5)
                    If USB_HID.WriteReport(XyBuf) = 0 Then
                        Exit Do
                    End If
                End If
            Else
                ' Over serial, both buffers are emptied before writing so leftover bytes cannot be
                ' read as this reply. TCP sends nothing at this point; its frame goes out further
                ' below through the client.
                If ComStyle = 1 Then
                    COM.WriteTimeout = 2
                    COM.ReadTimeout = 1
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(XyBuf, 0, 8)
                End If
            End If
            ' With no reply length (no ByteNum and a function other than 3, 4, 5 or 6), the frame
            ' is sent without waiting. The call returns False at once and skips Ending, so
            ' Com_Hold and ComData_Err are left as they are.
            If ByteNum = 0 Then Return ResetFlag '无接收数据
            ' The request is kept in DataBuf8 for the TCP client before XyBuf is resized to take
            ' the reply.
            Dim DataBuf8() As Byte = XyBuf
            ReDim XyBuf(ByteNum - 1)
            ' The reply gets 1 s, or 5 s over TCP. The loops below call DoEvents while they poll,
            ' so other UI events can run during the wait.
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            If USB_Com Then
                ' When the timeout fires first, the loop simply ends and the CRC check below
                ' judges the buffer like any other reply.
                Do Until Tmr_Rxd_Flag
                    If USB_HID.ReadReport(XyBuf) Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Else
                If ComStyle = 1 Then
                    ' The serial loop waits for exactly ByteNum bytes. A shorter or longer reply
                    ' waits out the full second, and Read then takes whatever is buffered.
                    Do Until Tmr_Rxd_Flag
                        If COM.BytesToRead = ByteNum Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    COM.Read(XyBuf, 0, ByteNum)
                    ' Anything beyond the expected length is discarded so it cannot start the next
                    ' reply.
                    COM.DiscardInBuffer()
                ElseIf ComStyle = 3 Then
                    If Not TCPClient Is Nothing Then
                        ' Over TCP the request goes out only here, after a 20 ms pause, through
                        ' WriteAsyncData with the chunk's address, count and function. The reply
                        ' is then polled through ReadSuccess and ReadData.
                        System.Threading.Thread.Sleep(20)
                        TCPClient.WriteAsyncData(StartAddr + RunTmr, C_Num, FunNum, DataBuf8)
                        Tmr_Rxd.Interval = 5000
                        Do Until Tmr_Rxd_Flag
                            If Not TCPClient Is Nothing Then
                                If TCPClient.ReadSuccess Then
                                    XyBuf = TCPClient.ReadData
                                    Exit Do
                                End If
                            End If
                            Application.DoEvents()
                        Loop
                        ' A TCP timeout uses up one of the three attempts and resends the chunk;
                        ' after the last attempt the call ends with False.
                        If Tmr_Rxd_Flag Then
                            ReadTimes -= 1
                            If ReadTimes > 0 Then GoTo Re4
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If
                    Tmr_Rxd.Enabled = False
                End If
            End If
            ' The CRC is recomputed over every byte except the last two. TCP replies skip this
            ' step, since Modbus TCP frames carry no CRC.
            If ComStyle <> 3 Then
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To ByteNum - 3
                    Calc_CRC(XyBuf(i))
                    Application.DoEvents()
                Next
            End If
            Off_DP = 0
            ' During a configuration read, InData holds 15266 words and each known start address
            ' maps to a running offset. Each offset is the previous offset plus the previous
            ' block's length from ReadModConfig: 5200 maps to 12 (after 12 words at 5000), 5700 to
            ' 12 + 106 = 118, and 6000 to 118 + 91 = 209. Any other address lands at 0.
            If ComCmd.RConfig Or ComCmd.RModeConfig Then
                ReDim Preserve InData(15265)
                Select Case StartAddr
                    Case 5000
                        Off_DP = 0
                    Case 5200
                        Off_DP = 12
                    Case 5700
                        Off_DP = 118
                    Case 6000
                        Off_DP = 209
                    Case 6200
                        Off_DP = 224

                    Case 7000
                        Off_DP = 674

                    Case 7500
                        Off_DP = 872

                    Case 8100
                        Off_DP = 1012
                    Case 9600
                        Off_DP = 1912
                    Case 12500
                        Off_DP = 3982
                    Case 13500
                        Off_DP = 4334
                    Case 14500
                        Off_DP = 4654
                    Case 17500
                        Off_DP = 6094
                    Case 18500
                        Off_DP = 6409
                    ' 17000 follows 18500 in the chain (6409 + 552 = 6961), and 20000 comes next
                    ' at 6961 + 160 = 7121.
                    Case 17000
                        Off_DP = 6961
                    Case 20000
                        Off_DP = 7121

                    ' 3800 and 9200 continue after 20000 at 7121 + 220 = 7341 and 7341 + 200 =
                    ' 7541. 20250, 20500 and 20600 follow at 7781, 7986 and 8051.
                    Case 3800
                        Off_DP = 7341
                    Case 9200
                        Off_DP = 7541
                    Case 20250
                        Off_DP = 7781
                    Case 20500
                        Off_DP = 7986
                    Case 20600
                        Off_DP = 8051
                    ' 8051 + 65 = 8116, then 8116 + 3575 = 11691 for the second input-register
                    ' block.
                    Case 32768
                        Off_DP = 8116
                    Case 40960
                        Off_DP = 8116 + 3575

                    Case 12288
                        Off_DP = 0
                    Case Else
                        Off_DP = 0
                End Select
            Else
                ' Outside configuration reads, ReDim Preserve keeps the first 500 words and drops
                ' the rest, and every block lands at 0.
                ReDim Preserve InData(499)
                Off_DP = 0
            End If
            If ComStyle <> 3 Then
                ' Only a reply whose CRC matches is copied. A mismatch leaves ResetFlag False and
                ' triggers a retry below.
                If XyBuf(ByteNum - 2) = CRCL And XyBuf(ByteNum - 1) = CRCH Then '校验正确
                    For i = 0 To StaAddr - 1 Step 2
                        ' Each register is rebuilt high byte first. RunTmr moves later chunks
                        ' along; for example, the third chunk of the 450-word block at 6200 starts
                        ' at InData(224 + 240).
                        InData(Off_DP + (i \ 2) + RunTmr) = XyBuf(WriteTimes + i)
                        InData(Off_DP + (i \ 2) + RunTmr) = InData(Off_DP + (i \ 2) + RunTmr) << 8 Or XyBuf(WriteTimes + i + 1)
                    Next
                    ResetFlag = True
                End If
            Else
                ' TCP data from ReadData is treated as register bytes starting at index 0, with no
                ' header or CRC to skip.
                For i = 0 To StaAddr - 1 Step 2
                    InData(Off_DP + (i \ 2) + RunTmr) = XyBuf(i)
                    InData(Off_DP + (i \ 2) + RunTmr) = InData(Off_DP + (i \ 2) + RunTmr) << 8 Or XyBuf(i + 1)
                Next
                ResetFlag = True
            End If
            ' A failed chunk is retried from Re4 while attempts remain. The counter is never reset
            ' between chunks, so three failures anywhere in the call end it.
            If Not ResetFlag Then
                ReadTimes -= 1
                If ReadTimes > 0 Then GoTo Re4
                Exit Do
            End If
            ' Function 1 and the writes (5 and 6) stop after one frame; reads go on until the
            ' remaining length fits in one chunk. ByteNum is cleared so the next chunk recomputes
            ' its own reply length.
            If DataLeng <= Num3 Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then Exit Do
            RunTmr += Num3
            DataLeng -= Num3
            ByteNum = 0
        Loop
' Both the normal exit and the error handler reach Ending. ComData_Err mirrors the result for
' other code to read.
Ending:
        If Not ResetFlag Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return ResetFlag
    End Function
    ''' <summary>
    ''' Same exchange as ReadWriteData, step for step, with two differences: the USB reply is read
    ''' with USB_HID.ReadReport1, and 12288 has no case of its own (it still lands at offset 0
    ''' through Case Else). ReadModConfig uses this function for the function-4 blocks at 32768 and
    ''' 40960.
    ''' </summary>
    Public Function ReadWriteData1(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim XyBuf() As Byte
        Dim RunTmr As UInt16 = 0
        Dim C_Num As UInt16
        Dim ResetFlag As Boolean = False
        Dim i As UInt16, StaAddr As UInt16
        Dim ReadTimes As Byte = 3, WriteTimes As Byte = 3
        Dim Off_DP As UInt16 = 0
        Dim Num3 As UInt16
        On Error GoTo Ending
        Com_Hold = True
        If USB_Com Then
            Num3 = 93
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            Num3 = 120
        End If
        Do
            ' A 3575-word block becomes 30 chunks over serial or TCP (29 × 120 + 95), or 39 chunks
            ' over USB (38 × 93 + 41).
            If (DataLeng > Num3 And FunNum = 3) Or (DataLeng > Num3 And FunNum = 4) Then
                C_Num = Num3
            Else
                C_Num = DataLeng
            End If
Re4:
            ResetFlag = False
            If Com_Err Then Exit Do
            If ComStyle = 3 AndAlso Not TCPClient Is Nothing Then
                If Not TCPClient.Connected Then Exit Do
            End If
            If ByteNum = 0 Then
                If FunNum = 3 Or FunNum = 4 Then
                    ByteNum = C_Num * 2 + 5
                    StaAddr = ByteNum - 5
                    WriteTimes = 3
                ElseIf FunNum = 5 Then
                    ByteNum = 8
                    StaAddr = ByteNum - 6
                    WriteTimes = 4
                ElseIf FunNum = 6 Then
                    ByteNum = 8
                    StaAddr = ByteNum - 6
                    WriteTimes = 3
                End If
            Else
                If FunNum = 12 Then
                    StaAddr = ByteNum - 4
                    WriteTimes = 2
                Else
                    StaAddr = ByteNum - 5
                    WriteTimes = 3
                End If
            End If
            ReDim XyBuf(7)
            XyBuf(0) = Addr
            XyBuf(1) = FunNum
            ' StartAddr + RunTmr stays within 16 bits; the last serial chunk of the 40960 block
            ' starts at 40960 + 3480 = 44440.
            XyBuf(2) = (StartAddr + RunTmr) >> 8
            XyBuf(3) = (StartAddr + RunTmr) And &HFF
            XyBuf(4) = C_Num >> 8 And &HFF
            XyBuf(5) = C_Num And &HFF
            CRCH = &HFF
            CRCL = &HFF
            Calc_CRC(XyBuf(0))
            Calc_CRC(XyBuf(1))
            Calc_CRC(XyBuf(2))
            Calc_CRC(XyBuf(3))
            Calc_CRC(XyBuf(4))
            Calc_CRC(XyBuf(5))
            XyBuf(6) = CRCL
            XyBuf(7) = CRCH
            If USB_Com Then
                If Num3 > 93 Then Exit Do
                If USB_HID.WriteReport(XyBuf) = 0 Then   '发送通讯帧
                    System.Threading.Thread.Sleep(5)
                    If USB_HID.WriteReport(XyBuf) = 0 Then
                        Exit Do
                    End If
                End If
            Else
                If ComStyle = 1 Then
                    COM.WriteTimeout = 2
                    COM.ReadTimeout = 1
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(XyBuf, 0, 8)
                End If
            End If
            If ByteNum = 0 Then Return ResetFlag '无接收数据
            Dim DataBuf8() As Byte = XyBuf
            ReDim XyBuf(ByteNum - 1)
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 1000
            Tmr_Rxd.Enabled = True
            If USB_Com Then
                Do Until Tmr_Rxd_Flag
                    ' This read call is the one step where the USB path differs from
                    ' ReadWriteData.
                    If USB_HID.ReadReport1(XyBuf) Then Exit Do
                    Application.DoEvents()
                Loop
                Tmr_Rxd.Enabled = False
            Else
                If ComStyle = 1 Then
                    Do Until Tmr_Rxd_Flag
                        If COM.BytesToRead = ByteNum Then Exit Do
                        Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    COM.Read(XyBuf, 0, ByteNum)
                    COM.DiscardInBuffer()
                ElseIf ComStyle = 3 Then
                    If Not TCPClient Is Nothing Then
                        System.Threading.Thread.Sleep(20)
                        TCPClient.WriteAsyncData(StartAddr + RunTmr, C_Num, FunNum, DataBuf8)
                        Tmr_Rxd.Interval = 5000
                        Do Until Tmr_Rxd_Flag
                            If Not TCPClient Is Nothing Then
                                If TCPClient.ReadSuccess Then
                                    XyBuf = TCPClient.ReadData
                                    Exit Do
                                End If
                            End If
                            Application.DoEvents()
                        Loop
                        If Tmr_Rxd_Flag Then
                            ReadTimes -= 1
                            If ReadTimes > 0 Then GoTo Re4
                            Exit Do
                        End If
                    Else
                        Exit Do
                    End If
                    Tmr_Rxd.Enabled = False
                End If
            End If
            If ComStyle <> 3 Then
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To ByteNum - 3
                    Calc_CRC(XyBuf(i))
                    Application.DoEvents()
                Next
            End If
            Off_DP = 0
            If ComCmd.RConfig Or ComCmd.RModeConfig Then
                ' The 40960 block writes up to index 11691 + 3574 = 15265, the last element of the
                ' array sized here.
                ReDim Preserve InData(15265)
                Select Case StartAddr
                    Case 5000
                        Off_DP = 0
                    Case 5200
                        Off_DP = 12
                    Case 5700
                        Off_DP = 118
                    Case 6000
                        Off_DP = 209
                    Case 6200
                        Off_DP = 224

                    Case 7000
                        Off_DP = 674

                    Case 7500
                        Off_DP = 872

                    Case 8100
                        Off_DP = 1012
                    Case 9600
                        Off_DP = 1912
                    Case 12500
                        Off_DP = 3982
                    Case 13500
                        Off_DP = 4334
                    Case 14500
                        Off_DP = 4654
                    Case 17500
                        Off_DP = 6094
                    Case 18500
                        Off_DP = 6409
                    Case 17000
                        Off_DP = 6961
                    Case 20000
                        Off_DP = 7121

                    Case 3800
                        Off_DP = 7341
                    Case 9200
                        Off_DP = 7541
                    Case 20250
                        Off_DP = 7781
                    Case 20500
                        Off_DP = 7986
                    Case 20600
                        Off_DP = 8051
                    Case 32768
                        Off_DP = 8116
                    Case 40960
                        Off_DP = 8116 + 3575
                    Case Else
                        Off_DP = 0
                End Select
            Else
                ReDim Preserve InData(499)
                Off_DP = 0
            End If
            If ComStyle <> 3 Then
                If XyBuf(ByteNum - 2) = CRCL And XyBuf(ByteNum - 1) = CRCH Then '校验正确
                    For i = 0 To StaAddr - 1 Step 2
                        InData(Off_DP + (i \ 2) + RunTmr) = XyBuf(WriteTimes + i)
                        InData(Off_DP + (i \ 2) + RunTmr) = InData(Off_DP + (i \ 2) + RunTmr) << 8 Or XyBuf(WriteTimes + i + 1)
                    Next
                    ResetFlag = True
                End If
            Else
                For i = 0 To StaAddr - 1 Step 2
                    InData(Off_DP + (i \ 2) + RunTmr) = XyBuf(i)
                    InData(Off_DP + (i \ 2) + RunTmr) = InData(Off_DP + (i \ 2) + RunTmr) << 8 Or XyBuf(i + 1)
                Next
                ResetFlag = True
            End If
            If Not ResetFlag Then
                ReadTimes -= 1
                If ReadTimes > 0 Then GoTo Re4
                Exit Do
            End If
            If DataLeng <= Num3 Or FunNum = 1 Or FunNum = 5 Or FunNum = 6 Then Exit Do
            RunTmr += Num3
            DataLeng -= Num3
            ByteNum = 0
        Loop
Ending:
        If Not ResetFlag Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return ResetFlag
    End Function

    ' 功能：读写字库
    ' 入口：地址 功能号 起始装置码 数量 字节数(装置类型 起始设定号码)
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0") As Boolean
        ' Sends data to the device over USB only, in chunks of 104, and each chunk needs an echoed
        ' reply. Function 9 sends a 10-byte request carrying a 32-bit address and a count.
        ' Function 10 sends data taken from ByteNum, which here is a hex string with two
        ' characters per byte. DataLeng then counts hex characters, so a full chunk carries 52
        ' bytes and moves the device address on by 52.
        Dim XyBuf(0) As Byte
        Dim RunTmr As UInt16 = 0
        Dim C_Num As UInt16
        Dim ResetFlag As Boolean
        Dim i As UInt16
        Dim ReadTimes As Byte = 3, WriteTimes As Byte = 3
        Dim Off_DP As UInt16 = 0, Off_Dp2 As UInt16 = 0
        Dim Num3 As UInt16
        Dim DataLea_Temp As Integer

        ' The starting length is kept for the progress calculation below.
        DataLea_Temp = DataLeng
        ' Without a USB link the function returns False at once, before Com_Hold is touched.
        If Not USB_Com Then Exit Function
        On Error GoTo Ending
        Com_Hold = True
        Do
            ' While a picture is being written, the bar advances one step per chunk and wraps from
            ' 97 back to 2.
            If ComCmd.WritePicture Then
                If FrmMain.ToolStripProgressBar1.Value < 97 Then
                    FrmMain.ToolStripProgressBar1.Value += 1
                Else
                    FrmMain.ToolStripProgressBar1.Value = 2
                End If
            End If
            ' Each chunk takes a new YzCode (1 to 255) for its address byte.
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
            Num3 = 104
            If DataLeng > Num3 Then
                C_Num = Num3
            Else
                C_Num = DataLeng
            End If
            ResetFlag = False
            ' GoTo Ending, here and below, leaves with ResetFlag False, so ComData_Err is set.
            If Com_Err Then GoTo Ending
            ' Function 9 frame: address, function, four address bytes high first, two count bytes
            ' and the CRC low then high, 10 bytes in all.
            If FunNum = 9 Then
                ReDim XyBuf(9)
                XyBuf(0) = Addr
                XyBuf(1) = FunNum
                XyBuf(2) = StartAddr >> 24
                XyBuf(3) = StartAddr >> 16 And &HFF
                XyBuf(4) = StartAddr >> 8 And &HFF
                XyBuf(5) = StartAddr And &HFF
                XyBuf(6) = C_Num >> 8 And &HFF
                XyBuf(7) = C_Num And &HFF
                CRCH = &HFF
                CRCL = &HFF
                For i = 0 To 7
                    Calc_CRC(XyBuf(i))
                Next
                XyBuf(8) = CRCL
                XyBuf(9) = CRCH
            ElseIf FunNum = 10 Then
                ' Function 10 frame: 7 header bytes, C_Num / 2 data bytes and 2 CRC bytes, so a
                ' full chunk is 7 + 52 + 2 = 61 bytes. The device address moves on by RunTmr / 2
                ' because RunTmr counts hex characters; the third chunk has RunTmr 208 and address
                ' StartAddr + 104.
                ReDim XyBuf(CInt(7 + C_Num / 2 + 1))
                XyBuf(0) = Addr
                XyBuf(1) = FunNum
                XyBuf(2) = (StartAddr + (RunTmr) / 2) >> 24
                XyBuf(3) = (StartAddr + (RunTmr) / 2) >> 16 And &HFF
                XyBuf(4) = (StartAddr + (RunTmr) / 2) >> 8 And &HFF
                XyBuf(5) = (StartAddr + (RunTmr) / 2) And &HFF
                XyBuf(6) = (C_Num / 2)
                ' A zero-length chunk still sends one data byte, made from the two characters at
                ' RunTmr.
                If C_Num = 0 Then
                    XyBuf(7) = CByte("&h" & ByteNum.Substring(2 * (RunTmr), 2))
                ElseIf C_Num / 2 >= 1 Then
                    ' Each data byte is parsed from two hex characters, offset by RunTmr within
                    ' ByteNum; for example, "3F" gives 63.
                    For i = 0 To (C_Num / 2 - 1)
                        XyBuf(7 + i) = CByte("&h" & ByteNum.Substring(2 * i + (RunTmr), 2))
                    Next
                End If

                CRCH = &HFF
                CRCL = &HFF
                ' The CRC covers the header and the data, indices 0 to 6 + C_Num / 2, and is
                ' appended right after them.
                For i = 0 To 6 + C_Num / 2
                    Calc_CRC(XyBuf(i))
                Next
                XyBuf(7 + C_Num / 2) = CRCL
                XyBuf(8 + C_Num / 2) = CRCH
            End If
            If USB_Com Then
                ' A failed WriteReport ends the call with no retry.
                If USB_HID.WriteReport(XyBuf) = 0 Then GoTo Ending   '发送通讯帧
            End If
            ' The reply buffer is 10 bytes, or 7 + C_Num + 2 bytes for function 10.
            ReDim XyBuf(9)
            If FunNum = 10 Then ReDim XyBuf(7 + C_Num + 1)
            Tmr_Rxd_Flag = False
            Tmr_Rxd.Interval = 300
            Tmr_Rxd.Enabled = True
            ' Each frame needs a reply with its function code within 300 ms.
            Dim Replied As Boolean = False
            Do Until Tmr_Rxd_Flag
                If USB_HID.ReadReport(XyBuf) Then Replied = True : Exit Do
                If Tmr_Rxd_Flag Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            If Not Replied OrElse XyBuf(1) <> FunNum Then GoTo Ending
            If NowWriteZK AndAlso DataLea_Temp \ Num3 > 0 Then
                ' Progress runs from 30 toward 100 by chunks done. With 1040 characters there are
                ' 10 chunks: the first shows 30, the second (936 left) 30 + 1 × 70 / 10 = 37. The
                ' guard skips this when fewer than 104 characters would make the divisor 0.
                FrmMain.ToolStripProgressBar1.Value = CInt(30 + ((DataLea_Temp \ Num3 - DataLeng \ Num3) * 70) / (DataLea_Temp \ Num3))
            End If
            ' The loop ends after the chunk holding the last 104 or fewer characters.
            If DataLeng <= Num3 Then Exit Do
            RunTmr += Num3
            DataLeng -= Num3
        Loop
        ' Reached only when every chunk got its echo.
        ResetFlag = True
Ending:
        If Not ResetFlag Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ' NowWriteZK is cleared whatever the result, so the next call moves the bar only if the
        ' flag is set again.
        NowWriteZK = False
        Return ResetFlag
    End Function

    ' 定时器0
    Public Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        ' Raising the flag ends the current wait loop, and disabling the timer makes the timeout
        ' fire once per wait.
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ' 功能：计算CRC
    ' 入口：传入值
    ' 出口：CRCH CRCL
    Public Sub Calc_CRC(ByVal Va As Byte)
        ' Adds one byte to the Modbus CRC-16 (reflected polynomial 0xA001) held in the shared
        ' CRCH:CRCL pair. The byte is XORed into the low half. Then, eight times, the pair is
        ' shifted right and XORed with A0/01 whenever the bit shifted out was 1. The caller sets
        ' both halves to FF first and sends CRCL before CRCH.
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To 7
            If ((CRCL And &H1) = 1) Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub
    ' 右移一位
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        ' Shifts the 16-bit value VH:VL right by one: VL is halved, VH's low bit moves into VL's
        ' top bit, then VH is halved. VL has to be shifted before VH changes, or the carried bit
        ' would be lost.
        VL \= 2
        If ((VH And &H1) = 1) Then VL = VL Or &H80
        VH \= 2
    End Sub
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        ' InitValue(1) = 0 selects the _C text table and any other value the _E table; the enum
        ' value is the index.
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(CInt(inftxt))
        Else
            Return ParaSet.info_Text_E(CInt(inftxt))
        End If
    End Function

    ' 关于设定值算法
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        ' Replaces the 4-bit field starting at bit c of a with b. d is 0xFFF0, which clears the
        ' field after shifting down; b is added, the result is shifted back, and the c bits below
        ' are restored from a Mod 2^c. For example, a = 0x1234, b = 5, c = 4 gives 0x1254.
        Dim d As UInt16 = &HF
        d = Not d
        Return ((((a >> (c And &HF)) And d) + b) << (c And &HF)) + (a Mod (2 ^ c))
    End Function

    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        ' Sets bit b (0–15) of a when Checked and clears it otherwise; for example, a = 0x0F, b =
        ' 1, unchecked gives 0x0D.
        Return IIf(Checked = True, (CUInt(a) Or (1 << (b And &HF))), (CUInt(a) And Not (1 << (b And &HF))))
    End Function

    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' Shows the closed or open switch picture for bit bit1 of Bit.
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        ' Lamp for one bit of the BitData array, addressed through BitState.
        If BitState(Bit) = True Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If

    End Sub

    Public Function BitState(ByVal D As UInt16) As Boolean
        ' Returns bit D of BitData, counted with the two bytes of each word swapped. D \ 16 picks
        ' the word; positions 0–7 map to bits 8–15 and positions 8–15 to bits 0–7. For example, D
        ' = 20 reads word 1, position 4, bit 12.
        If D Mod 16 < 8 Then
            Return IIf((CUInt(BitData(D \ 16) >> ((D Mod 16 + 8) And &HF)) And &H1) = 1, True, False)
        Else
            Return IIf((CUInt(BitData(D \ 16) >> ((D Mod 16 - 8) And &HF)) And &H1) = 1, True, False)
        End If
    End Function

    Public Sub LedDisplayN_3c(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        ' Color 1 and 2 pick green and yellow lamps; any other value picks red, for both the lit
        ' and unlit images.
        If BitDataN(Bit, bit1) = True Then
            If Color = 1 Then  '绿色
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then '黄色
                Pbox.Image = My.Resources.Yellow_Light
            Else
                Pbox.Image = My.Resources.Red_Light
            End If
        Else
            If Color = 1 Then  '绿色
                Pbox.Image = My.Resources.Green_Ulight
            ElseIf Color = 2 Then '黄色
                Pbox.Image = My.Resources.Yellow_Ulight
            Else
                Pbox.Image = My.Resources.Red_Ulight
            End If
        End If
    End Sub
    Public Sub LedDisplayN_Red(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub
    Public Sub LedDisplayN_Yellow(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Yellow_Light
        Else
            Pbox.Image = My.Resources.Yellow_Ulight
        End If
    End Sub
    Public Sub LedDisplayN_Green(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Green_Light
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        ' The Button overload sets BackgroundImage, while the PictureBox overload below sets
        ' Image.
        If BitDataN(Bit, bit1) = True Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G
        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G
        End If
    End Sub
    Public Sub LedDisplayN_Green_L(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.LED_Light_G
        Else
            Pbox.Image = My.Resources.LED_Ulight_G
        End If


    End Sub
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' Returns bit d1 (masked to 0–15) of D; for example, D = 6 and d1 = 1 give True.
        Return IIf((CUInt(D >> (d1 And &HF)) And &H1) = 1, True, False)
    End Function

    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As UInt16) As String
        Dim Str_Name As String
        ' num picks a block in the action-name list by offset (1 → 32, 4 → 2432, 8 → 1632, 12 →
        ' 832), and Num1 indexes inside it, so num 8 with Num1 5 reads entry 1637. Any other num
        ' gives a single space, and an exception gives "Err:" followed by Num1.
        Try
            Str_Name = ""
            Select Case num
                Case 1
                    EventLogName = GetActionName(32 + Num1)
                    Exit Function
                Case 4
                    ' An unnamed entry in block 4 falls back to a fixed warning text in the
                    ' current language for Num1 from 752 to 799; otherwise it falls back to the
                    ' number itself.
                    If GetActionName(2432 + Num1) = Nothing Then
                        If (Num1 >= 752 And Num1 < 800) Then
                            If InitValue(1) = 0 Then
                                EventLogName = "ECU警告信息"
                            Else
                                EventLogName = "ECU Warn Info"
                            End If
                            Exit Function
                        Else
                            EventLogName = CStr(Num1)
                            Exit Function
                        End If

                    Else
                        EventLogName = GetActionName(2432 + Num1)
                        Exit Function
                    End If

                Case 8
                    EventLogName = GetActionName(1632 + Num1)    '故障代码
                    Exit Function
                Case 12
                    EventLogName = GetActionName(832 + Num1)    '故障代码
                    Exit Function
                Case Else
                    EventLogName = " "
                    Exit Function
            End Select
        Catch ex As Exception
            EventLogName = "Err:" & CStr(Num1)
            Exit Function
        End Try
    End Function

    Public Sub ReadWords()
        Dim strFilePath As String
        Dim fileNumber As Short
        Dim strAi As String = ""
        Dim iPos As Short = 0
        Dim bo_en_head As Boolean = False

        Dim bt_Notes(12) As String
        Dim bo_notes_sou As Boolean = False
        Try
            strFilePath = (Application.StartupPath & "\" & "fonts.h")
            fileNumber = FreeFile()
            FileOpen(fileNumber, strFilePath, OpenMode.Input)
            StrWord = ""
            Do Until EOF(fileNumber) <> False
                My.Application.DoEvents()
                Input(fileNumber, strAi)
                If Not bo_en_head Then
                    If InStr(strAi, "/*") > 0 Then
                        bo_notes_sou = True

                    ElseIf bo_notes_sou Then
                        If InStr(strAi, "*/") > 0 Then
                            bo_notes_sou = False
                            bo_en_head = True
                            Exit Do
                        Else
                            StrWord = StrWord & Trim(strAi)
                        End If
                    End If
                End If
            Loop
            FileClose(fileNumber)
        Catch ex As Exception
            ' Any read error shows the message and closes the file; StrWord keeps whatever it held
            ' when the error occurred.
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(fileNumber)
        End Try
    End Sub
    Public Function ByteDataN(ByVal InDataStart As HMC9000_Config_Sensor, ByVal Num As Byte) As Byte
        ' Returns byte Num of the area starting at word InDataStart, high byte first. An even Num
        ' takes the high byte of word InDataStart + Num \ 2 and an odd Num the low byte, so Num 3
        ' gives the low byte of the second word.
        If Num Mod 2 = 0 Then
            Return (IndataConfig_SYDETIX(InDataStart + Num \ 2) >> 8) And &HFF
        Else
            Return IndataConfig_SYDETIX(InDataStart + Num \ 2) And &HFF
        End If
    End Function


    Public Function OutItemStr(ByVal data As UInt16) As String
        ' Drops the first four characters of the output text in the current language.
        If InitValue(1) = 0 Then
            Return ParaSet.Output_C(data).Substring(4)
        Else
            Return ParaSet.Output_E(data).Substring(4)
        End If

    End Function

    Public Function DInItemStr(ByVal data As UInt16) As String
        ' Drops the first three characters. An index outside the table, or any other error, gives
        ' entry 0 instead.
        Try
            If InitValue(1) = 0 Then
                Return ParaSet.Input_C(data).Substring(3)
            Else
                Return ParaSet.Input_E(data).Substring(3)
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                Return ParaSet.Input_C(0).Substring(3)
            Else
                Return ParaSet.Input_E(0).Substring(3)
            End If

        End Try
    End Function


    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim TimeSec As Decimal
        ' Scales the seconds by multiple, then picks units by size: seconds below 60, then
        ' minutes, hours or days. Below a day, zero parts are left out. For example, 3725 gives
        ' "1h 2min 5s", 7200 gives "2h " and 90061 gives "1d 1h 1min 1s". TimeSec is Decimal, so a
        ' fraction such as 0.5 × 3 shows as "1.5s".
        TimeSec = multiple * Sec '转化为倍率时间
        If (TimeSec < 60) Then
            Return CStr(TimeSec) & "s"
        ElseIf (TimeSec < 3600) Then
            If TimeSec Mod 60 = 0 Then
                Return CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 60) & "min "
            Else
                Return (CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 60) & "min " & CStr(TimeSec Mod 60) & "s")
            End If
        ElseIf (TimeSec < 86400) Then
            If (Convert.ToInt64(Microsoft.VisualBasic.Int((TimeSec Mod 3600))) \ 60 = 0) Then
                If ((TimeSec Mod 3600) Mod 60 = 0) Then
                    Return CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 3600) & "h "
                Else
                    Return CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 3600) & "h " & CStr((TimeSec Mod 3600) Mod 60) & "s"
                End If
            Else
                If ((TimeSec Mod 3600) Mod 60 = 0) Then
                    Return (CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 3600) & "h " & CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec Mod 3600)) \ 60) & "min ")
                Else
                    Return (CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 3600) & "h " & CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec Mod 3600)) \ 60) & "min " & CStr((TimeSec Mod 3600) Mod 60) & "s")
                End If
            End If
        Else
            Return (CStr(Convert.ToInt64(Microsoft.VisualBasic.Int(TimeSec)) \ 86400) & "d " & CStr(Convert.ToInt64(Microsoft.VisualBasic.Int((TimeSec Mod 86400))) \ 3600) & "h " & CStr(Convert.ToInt64(Microsoft.VisualBasic.Int((TimeSec Mod 86400) Mod 3600)) \ 60) & "min " & CStr(((TimeSec Mod 86400) Mod 3600) Mod 60) & "s")
        End If
    End Function
    ''' <summary>
    ''' 切换语言
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        ' Applies the language to the given form, to Frm_Out_Delay_User and Print_label, and to
        ' each MDI child of frm. Any failure is passed on to the caller.
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            LanguageHelper.SetLanguage(languageName, Frm_Out_Delay_User)
            LanguageHelper.SetLanguage(languageName, Print_label)
            For Each subFrm As Form In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, subFrm)
            Next
        Catch exp As Exception
            Throw exp
        End Try
    End Sub

    ' 读初始化数据
    Public Sub ReadInitValue()
        ' InitValue indices are 0 model name, 1 language, 2 link (USB, TCP/IP or a port name), 3
        ' the Bit setting, and 4–6 the Technician1, Technician2 and Engineer settings. SaveConfig
        ' writes them back in the same order, so both methods must change together.
        Try
            InitValue(0) = My.Settings.ModName
            InitValue(1) = My.Settings.Languange
            InitValue(2) = My.Settings.Com
            InitValue(3) = My.Settings.Bit
            InitValue(4) = My.Settings.Technician1
            InitValue(5) = My.Settings.Technician2
            InitValue(6) = My.Settings.Engineer
            ' An empty link setting falls back to USB, and an empty Bit setting to 9600.
            If InitValue(2) = "" Then InitValue(2) = "USB"
            If InitValue(3) = "" Then InitValue(3) = "9600"

        Catch ex As Exception
            ' If reading settings fails, every value takes its default at once.
            InitValue(0) = "HMC9000"
            InitValue(1) = "0"
            InitValue(2) = "USB"
            InitValue(3) = "9600"
            InitValue(4) = "0"
            InitValue(5) = "0"
            InitValue(6) = "0"
        Finally
        End Try
        ' Ensures these password slots hold an empty string rather than Nothing, so string use
        ' elsewhere finds a value.
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = ""
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""
    End Sub

    ' 保存初始化数据
    Public Sub SaveConfig()
        ' Writes InitValue back to settings in the index order ReadInitValue uses, then persists
        ' them with Save.
        My.Settings.ModName = InitValue(0)
        My.Settings.Languange = InitValue(1)
        My.Settings.Com = InitValue(2)
        My.Settings.Bit = InitValue(3)
        My.Settings.Technician1 = InitValue(4)
        My.Settings.Technician2 = InitValue(5)
        My.Settings.Engineer = InitValue(6)
        My.Settings.Save()
    End Sub

    '获得名称
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0) As String
        ' Decodes a 10-word name stored at 8116 + 11 × str_Num (an 11-word stride). Config_flag
        ' picks the array: 0 for InitConfig, 1 for ModConfig, any other value for IndataConfig.
        Dim i As Byte = 0
        Dim word_string As UInt16 = 0
        Dim word_string1 As UInt16 = 0
        Get_Str_Name = ""
        Dim Data As UInt16 = 0
        i = 0
        While i <= 9
            Select Case Config_flag
                Case 0
                    Data = InitConfig_SYDETIX(8116 + 11 * str_Num + i)
                Case 1
                    Data = ModConfig_SYDETIX(8116 + 11 * str_Num + i)
                Case Else
                    Data = IndataConfig_SYDETIX(8116 + 11 * str_Num + i)

            End Select

            ' Bytes are swapped so the low byte is read first. Each byte is a plain character or,
            ' at 250 or more, a marker: (marker − 250) × 256 + the next byte gives a 0-based index
            ' into StrWord. For example, word 0xFB05 (at least 64000 = 0xFA00) gives 1 × 256 + 5 =
            ' 261, which is character 262 of StrWord.
            word_string = (Data And &HFF) * 256 + (Data >> 8)
            If word_string1 = 0 Then                  '在正常的显示
                If word_string >= 64000 Then        '第一字节为汉字编号
                    Data = ((word_string >> 8) - 250) * 256 + (word_string And &HFF)
                    Get_Str_Name += Mid(StrWord, Data + 1, 1)
                Else                                   '第一字节为ASC值
                    Get_Str_Name += Chr(word_string >> 8)
                    ' A marker in the second byte has its index byte in the next word, so it is
                    ' carried over in word_string1.
                    If (word_string And &HFF) >= 250 Then
                        word_string1 = word_string And &HFF
                    Else
                        Get_Str_Name += Chr(word_string And &HFF)
                        word_string1 = 0
                    End If
                End If
            Else                                         '选择汉字
                ' Completes a carried marker with this word's first byte, then treats the second
                ' byte as above.
                Data = (word_string1 - 250) * 256 + (word_string >> 8)
                Get_Str_Name += Mid(StrWord, Data + 1, 1)
                If (word_string And &HFF) >= 250 Then
                    word_string1 = word_string And &HFF
                Else
                    Get_Str_Name += Chr(word_string And &HFF)
                    word_string1 = 0
                End If
            End If
            i = i + 1
        End While
        ' Trim removes the space padding left by Set_Str_Name.
        Return Trim(Get_Str_Name)
    End Function

    Public Function Get_Str_Name(ByVal str_Num As Integer, ByVal Config_flag As Byte, ByVal is9000A As Boolean) As String
        ' Same decoding, except str_Num is the word address itself. Config_flag 1 reads ModConfig
        ' without swapping bytes; both 0 and any other value read InitConfig with the swap.
        Dim i As Byte = 0
        Dim word_string As UInt16 = 0
        Dim word_string1 As UInt16 = 0
        Get_Str_Name = ""
        Dim Data As UInt16 = 0
        i = 0
        While i <= 9
            Select Case Config_flag
                Case 0
                    Data = InitConfig_SYDETIX(str_Num + i)
                    word_string = (Data And &HFF) * 256 + (Data >> 8)
                Case 1
                    Data = ModConfig_SYDETIX(str_Num + i)
                    word_string = Data
                Case Else
                    Data = InitConfig_SYDETIX(str_Num + i)
                    word_string = (Data And &HFF) * 256 + (Data >> 8)
            End Select
            If word_string1 = 0 Then                  '在正常的显示
                If word_string >= 64000 Then        '第一字节为汉字编号
                    Data = ((word_string >> 8) - 250) * 256 + (word_string And &HFF)
                    Get_Str_Name += Mid(StrWord, Data + 1, 1)
                Else                                   '第一字节为ASC值
                    Get_Str_Name += Chr(word_string >> 8)
                    If (word_string And &HFF) >= 250 Then
                        word_string1 = word_string And &HFF
                    Else
                        Get_Str_Name += Chr(word_string And &HFF)
                        word_string1 = 0
                    End If
                End If
            Else                                         '选择汉字
                Data = (word_string1 - 250) * 256 + (word_string >> 8)
                Get_Str_Name += Mid(StrWord, Data + 1, 1)
                If (word_string And &HFF) >= 250 Then
                    word_string1 = word_string And &HFF
                Else
                    Get_Str_Name += Chr(word_string And &HFF)
                    word_string1 = 0
                End If
            End If
            i = i + 1
        End While
        Return Trim(Get_Str_Name)
    End Function
    '设置字符串字符
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)
        ' Encodes str into 10 words at 8116 + 11 × str_Num, the inverse of Get_Str_Name.
        ' Indata_fig picks the array: 0 for InitConfig, 1 for ModConfig, any other value for
        ' IndataConfig. Each word is filled low byte first, and &H1FF marks an empty slot because
        ' no byte can hold 511.
        Dim i As UInt16
        Dim word_str_1 As String = ""
        Dim word_H As UInt16
        Dim word_L As UInt16
        Dim word_S As UInt16 = &H1FF '使用511代表存储器为使用
        Dim word_V As UInt16 = &H1FF
        Dim word_O As UInt16 = &H1FF
        Dim I1 As UInt16 = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For i = 1 To Len(str)
                word_str_1 = Mid(str, i, 1)       '取一个字符
                ' Non-ASCII characters (Asc of 0x80 or more, or negative for double-byte code page
                ' characters) are looked up in StrWord. Position p gives marker 250 + ((p − 1) >>
                ' 8) and index byte (p − 1) And 0xFF; for example, p = 262 gives 251 and 5. A
                ' character not in StrWord becomes two spaces.
                If Asc(word_str_1) >= &H80 Or Asc(word_str_1) < 0 Then '取汉字
                    word_H = InStr(StrWord, word_str_1, CompareMethod.Text)  '将文字转化为字符串代码
                    If word_H = 0 Then
                        word_H = 32
                        word_L = 32
                    Else
                        word_H -= 1
                        word_L = word_H And &HFF '低字节
                        word_H = word_H >> 8
                        word_H += 250
                    End If

                Else
                    word_H = Asc(word_str_1) '取字符
                    word_L = &H1FF
                End If
                ' All three statements after Then belong to the If: the first byte of a word is
                ' parked in word_S and the rest shift down.
                If word_S = &H1FF Then word_S = word_H : word_H = word_L : word_L = &H1FF    '第一个写入直接写入

                ' Once a word has both bytes it is written as word_H × 256 + word_S, and an index
                ' byte still pending in word_L becomes the next word's first byte. For "AB", 'A'
                ' waits in word_S, 'B' completes word 0 as 0x4241, and the other nine words become
                ' 0x2020.
                If word_H <> &H1FF Then                   '写入word_H 和word_Lo
                    ' In the tenth word a marker cannot keep its index byte, so it becomes a
                    ' space. Writing stops after that word.
                    If I1 = 9 Then
                        If word_H >= 250 Then word_H = 32
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig_SYDETIX(8116 + str_Num * 11 + I1) = (word_H << 8) + word_S
                        Case 1
                            ModConfig_SYDETIX(8116 + str_Num * 11 + I1) = (word_H << 8) + word_S
                        Case Else
                            IndataConfig_SYDETIX(8116 + str_Num * 11 + I1) = (word_H << 8) + word_S
                    End Select

                    If I1 >= 9 Then Exit Sub
                    word_S = word_L
                    word_H = &H1FF
                    word_L = &H1FF
                    I1 = I1 + 1
                End If
            Next
            ' A byte still waiting goes into the next word with a space above it, and the
            ' remaining words get two spaces (32 each).
            If word_S = &H1FF Then word_S = 32            '未正常转化的为 数据全部为32
            word_H = 32
            word_L = 32
            For i = I1 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig_SYDETIX(8116 + str_Num * 11 + i) = (word_H << 8) + word_S
                    Case 1
                        ModConfig_SYDETIX(8116 + str_Num * 11 + i) = (word_H << 8) + word_S
                    Case Else
                        IndataConfig_SYDETIX(8116 + str_Num * 11 + i) = (word_H << 8) + word_S
                End Select

                word_S = 32
            Next
        Else
            ' An empty string clears the name to ten words of 8224 (0x2020, two spaces).
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig_SYDETIX(8116 + str_Num * 11 + i) = 8224
                    Case 1
                        ModConfig_SYDETIX(8116 + str_Num * 11 + i) = 8224
                    Case Else
                        IndataConfig_SYDETIX(8116 + str_Num * 11 + i) = 8224
                End Select

            Next
        End If
    End Sub

    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, ByVal Indata_fig As Byte, ByVal is9000A As Boolean)
        ' Same encoding, except str_Num is the word address itself rather than a name number.
        Dim i As UInt16
        Dim word_str_1 As String = ""
        Dim word_H As UInt16
        Dim word_L As UInt16
        Dim word_S As UInt16 = &H1FF '使用511代表存储器为使用
        Dim word_V As UInt16 = &H1FF
        Dim word_O As UInt16 = &H1FF
        Dim I1 As UInt16 = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For i = 1 To Len(str)
                word_str_1 = Mid(str, i, 1)       '取一个字符
                If Asc(word_str_1) >= &H80 Or Asc(word_str_1) < 0 Then '取汉字
                    word_H = InStr(StrWord, word_str_1, CompareMethod.Text)  '将文字转化为字符串代码
                    If word_H = 0 Then
                        word_H = 32
                        word_L = 32
                    Else
                        word_H -= 1
                        word_L = word_H And &HFF '低字节
                        word_H = word_H >> 8
                        word_H += 250
                    End If

                Else
                    word_H = Asc(word_str_1) '取字符
                    word_L = &H1FF
                End If
                If word_S = &H1FF Then word_S = word_H : word_H = word_L : word_L = &H1FF    '第一个写入直接写入

                If word_H <> &H1FF Then                   '写入word_H 和word_Lo
                    If I1 = 9 Then
                        If word_H >= 250 Then word_H = 32
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig_SYDETIX(str_Num + I1) = (word_H << 8) + word_S
                        Case 1
                            ModConfig_SYDETIX(str_Num + I1) = (word_H << 8) + word_S
                        Case Else
                            IndataConfig_SYDETIX(str_Num + I1) = (word_H << 8) + word_S
                    End Select

                    If I1 >= 9 Then Exit Sub
                    word_S = word_L
                    word_H = &H1FF
                    word_L = &H1FF
                    I1 = I1 + 1
                End If
            Next
            If word_S = &H1FF Then word_S = 32            '未正常转化的为 数据全部为32
            word_H = 32
            word_L = 32
            For i = I1 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig_SYDETIX(str_Num + i) = (word_H << 8) + word_S
                    Case 1
                        ModConfig_SYDETIX(str_Num + i) = (word_H << 8) + word_S
                    Case Else
                        IndataConfig_SYDETIX(str_Num + i) = (word_H << 8) + word_S
                End Select

                word_S = 32
            Next
        Else
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig_SYDETIX(str_Num + i) = 8224
                    Case 1
                        ModConfig_SYDETIX(str_Num + i) = 8224
                    Case Else
                        IndataConfig_SYDETIX(str_Num + i) = 8224
                End Select

            Next
        End If
    End Sub

    '转化为设定使用字符串
    Public Function Str_sd(ByVal Name_Costom As String, Optional ByVal Display_Bool As Boolean = True) As String
        ' Returns Name_Costom without the non-ASCII characters that StrWord cannot encode; when
        ' Display_Bool is set, a message lists the dropped ones. Characters with Asc from 0 to 128
        ' pass unchecked.
        Dim i As Integer
        Dim word_str_1 As String = ""
        Dim word_str_2 As String = ""
        Str_sd = ""
        For i = 1 To Len(Name_Costom)
            word_str_1 = Mid(Name_Costom, i, 1)
            If word_str_1 = "" Then
            ElseIf Asc(word_str_1) < 0 Or Asc(word_str_1) > 128 Then
                If InStr(StrWord, word_str_1, CompareMethod.Text) = 0 Then
                    word_str_2 += word_str_1
                Else : Str_sd += word_str_1
                End If
            Else
                Str_sd += word_str_1
            End If
        Next
        If Len(word_str_2) > 0 And Display_Bool Then                       '存在不存在的
            MsgBox(" <" & word_str_2 & ">" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
    End Function

    '获得传感器下一行显示的数据
    Public Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' Formats a reading by sensor type. Type 1 is kPa with bar and psi, 2 signed °C with °F, 3
        ' and 4 percent, 5–9 plain numbers with 0 to 3 decimals (8 adds r/min), and 10 volts.
        ' 0x7FFF gives plus signs; 0x7FFE (types 1–3) or 0xFFFF (types 4–10) gives # or x.
        Select Case Config_Sensor_Num
            Case 1
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "++++kPa,++++Bar,++++Psi"
                ElseIf Data_Num = &H7FFE Then               '压力溢出
                    Get_Sensor_DisData = "####kPa,####Bar,####Psi"
                Else
                    ' For example, 250 gives "250kPa,2.50Bar,36.25Psi".
                    Get_Sensor_DisData = Data_Num & "kPa," & Format(Data_Num / 100, "0.00") & "Bar," & Format(Data_Num * 0.145, "0.00") & "Psi"
                End If
            Case 2
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "++++°C,++++°F"
                ElseIf Data_Num = &H7FFE Then               '溢出
                    Get_Sensor_DisData = "####°C,####°F"
                Else
                    ' Cint16 makes the value signed first: 0xFFD8 becomes −40, giving
                    ' "-40°C,-40°F".
                    Get_Sensor_DisData = Cint16(Data_Num) & "°C," & Format(32 + (Cint16(Data_Num) * 1.8), "###") & "°F"
                End If
            Case 3   '浓度
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "++++%"
                ElseIf Data_Num = &H7FFE Then               '溢出
                    Get_Sensor_DisData = "####%"
                Else
                    Get_Sensor_DisData = Data_Num & "%"
                End If
            Case 4
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "++++%"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "####%"
                Else
                    Get_Sensor_DisData = Data_Num & "%"
                End If
            Case 5
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = CStr(Data_Num)
                End If
            Case 6
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Format(Data_Num / 10, "#0.0")
                End If
            Case 7
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Format(Data_Num / 100, "#0.00")
                End If
            Case 8
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Data_Num & "r/min"
                End If
            Case 9
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Format(Data_Num / 1000, "#0.000")
                End If
            Case 10
                If Data_Num = &H7FFF Then            '未接入
                    Get_Sensor_DisData = "++++V"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_Sensor_DisData = "####V"
                Else
                    Get_Sensor_DisData = Data_Num & "V"
                End If
            Case Else
                Get_Sensor_DisData = " "
        End Select
    End Function
    '获得ECU下一行显示的数据
    Public Function Get_ECU_DisData(ByVal ECU_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' Uses the same formats, chosen by groups of ECU numbers. Numbers 12 and 13 print the raw
        ' value, and any number not listed gives a single space.
        Select Case ECU_Num
            Case 1, 6, 7, 11, 17, 20
                If Data_Num = &H7FFF Then            '未接入
                    Get_ECU_DisData = "++++kPa,++++Bar,++++Psi"
                ElseIf Data_Num = &H7FFE Then               '压力溢出
                    Get_ECU_DisData = "####kPa,####Bar,####Psi"
                Else
                    Get_ECU_DisData = Data_Num & "kPa," & Format(Data_Num / 100, "0.00") & "Bar," & Format(Data_Num * 0.145, "0.00") & "Psi"
                End If

            Case 2, 3, 5, 8, 9, 10, 14, 15, 16, 19
                If Data_Num = &H7FFF Then            '未接入
                    Get_ECU_DisData = "++++°C,++++°F"
                ElseIf Data_Num = &H7FFE Then               '溢出
                    Get_ECU_DisData = "####°C,####°F"
                Else
                    Get_ECU_DisData = Cint16(Data_Num) & "°C," & Format(32 + (Cint16(Data_Num) * 1.8), "###") & "°F"
                End If
            Case 4, 18, 21   '浓度
                If Data_Num = &H7FFF Then            '未接入
                    Get_ECU_DisData = "++++%"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_ECU_DisData = "####%"
                Else
                    Get_ECU_DisData = Data_Num & "%"
                End If
            Case 12, 13
                If Data_Num = &H7FFF Then            '未接入
                    Get_ECU_DisData = "++++"
                ElseIf Data_Num = &HFFFF Then               '溢出
                    Get_ECU_DisData = "####"
                Else
                    Get_ECU_DisData = Data_Num
                End If

            Case Else
                Get_ECU_DisData = " "
        End Select
    End Function

    '获得传感器总数
    Public Function Get_Sensor_Num(ByVal Addr As UInt32) As UInt16
        ' Returns 7 when the words at Addr and Addr + 2 are both 1, otherwise 6.
        If ModConfig_SYDETIX(Addr + 0) = 1 And ModConfig_SYDETIX(Addr + 2) = 1 Then Get_Sensor_Num = 7 Else Get_Sensor_Num = 6

    End Function

    Public Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        ' A custom name is used when the configured word equals 1, the custom string for Data_Num
        ' is non-empty and Dis_str is set. Otherwise the configured word indexes the input text
        ' table.
        If InitValue(1) = 0 Then
            If ModConfig_SYDETIX(Config_I0_Num) = 1 And Len(Config_string_define_CN(Data_Num)) <> 0 And Dis_str Then
                Return Config_string_define_CN(Data_Num)
            Else
                Return GetLanString(ModConfig_SYDETIX(Config_I0_Num), ParaSet.Input_C, ParaSet.Input_E)
            End If
        Else
            If ModConfig_SYDETIX(Config_I0_Num) = 1 And Len(Config_string_define_US(Data_Num)) <> 0 And Dis_str Then
                Return Config_string_define_US(Data_Num)
            Else
                Return GetLanString(ModConfig_SYDETIX(Config_I0_Num), ParaSet.Input_C, ParaSet.Input_E)
            End If

        End If

    End Function

    '设置输出
    Public Function Get_Output_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        If InitValue(1) = 0 Then
            ' FunctionFlag with a custom name shows that name. AlarmFlag takes its text index from
            ' three words further on and looks it up in the Output106 table. Anything else indexes
            ' the output table with the configured word itself.
            If ModConfig_SYDETIX(Config_I0_Num) = OutputFlag.FunctionFlag And Len(Config_string_define_CN(Data_Num)) <> 0 And Dis_str Then
                Return Config_string_define_CN(Data_Num)
            Else
                If ModConfig_SYDETIX(Config_I0_Num) = OutputFlag.AlarmFlag Then Return GetLanString(ModConfig_SYDETIX(Config_I0_Num + 3), ParaSet.Output106_C, ParaSet.Output106_E)
                Return GetLanString(ModConfig_SYDETIX(Config_I0_Num), ParaSet.Output_C, ParaSet.Output_E)


            End If
        Else
            If ModConfig_SYDETIX(Config_I0_Num) = OutputFlag.FunctionFlag And Len(Config_string_define_US(Data_Num)) <> 0 And Dis_str Then
                Return Config_string_define_US(Data_Num)
            Else
                If ModConfig_SYDETIX(Config_I0_Num) = OutputFlag.AlarmFlag Then Return GetLanString(ModConfig_SYDETIX(Config_I0_Num + 3), ParaSet.Output106_C, ParaSet.Output106_E)
                Return GetLanString(ModConfig_SYDETIX(Config_I0_Num), ParaSet.Output_C, ParaSet.Output_E)

            End If
        End If
    End Function

    '设定传感器名
    Public Function Get_Sensor_String(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        ' Returns the custom name unless its first character has code 0 or Dis_str is off. An
        ' empty name makes Asc throw, which lands in the same numbered fallback. The number is
        ' Config_Sensor_Num \ 45 + 1, so 90 gives 3.
        Try
            If InitValue(1) = 0 Then
                Get_Sensor_String = Config_string_define_CN(Data_Num)
            Else
                Get_Sensor_String = Config_string_define_US(Data_Num)
            End If
            If Asc(Get_Sensor_String) <> 0 And Dis_str Then Exit Function
            If InitValue(1) = 0 Then
                Get_Sensor_String = "可编程传感器" & Config_Sensor_Num \ 45 + 1
            Else
                Get_Sensor_String = "Config Sensor " & Config_Sensor_Num \ 45 + 1
            End If

        Catch ex As Exception
            If InitValue(1) = 0 Then
                Get_Sensor_String = "可编程传感器" & Config_Sensor_Num \ 45 + 1
            Else
                Get_Sensor_String = "Config Sensor " & Config_Sensor_Num \ 45 + 1
            End If
        End Try

    End Function

    '获得ECU数据下数据
    Public Function Get_ECU_String(ByVal Config_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' The custom name comes first. Without one, Config_Num 0 gives the numbered fallback
        ' (always number 1), and other numbers index the ECU sensor table; an error there also
        ' lands in the fallback.
        Try
            If InitValue(1) = 0 Then
                Get_ECU_String = Config_string_define_CN(Data_Num)
            Else
                Get_ECU_String = Config_string_define_US(Data_Num)
            End If
            If Asc(Get_ECU_String) <> 0 Then Exit Function
            If Config_Num = 0 Then
                If InitValue(1) = 0 Then
                    Get_ECU_String = "ECU传感器" & Config_Num \ 45 + 1
                Else
                    Get_ECU_String = "ECU Sensor " & Config_Num \ 45 + 1
                End If
            Else
                If InitValue(1) = 0 Then
                    Get_ECU_String = ParaSet.ECUSensor_C(Config_Num)
                Else
                    Get_ECU_String = ParaSet.ECUSensor_E(Config_Num)
                End If
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                Get_ECU_String = "ECU传感器" & Config_Num \ 45 + 1
            Else
                Get_ECU_String = "ECU Sensor " & Config_Num \ 45 + 1
            End If
        End Try

    End Function

    Public Sub DelayTime(ByVal num As Long) '延时
        ' Waits num milliseconds (10 000 ticks of 100 ns each) while pumping messages. The caller
        ' does not continue meanwhile, but other event handlers can run.
        Dim LastTime As New DateTime
        Dim NewTime As New DateTime
        LastTime = DateTime.Now
        Do
            My.Application.DoEvents()
            NewTime = DateTime.Now
        Loop Until (NewTime.Ticks - LastTime.Ticks) >= num * 10000
    End Sub
    '设置Combobox的下拉框宽度
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        ' Widens the drop-down to the widest item text, plus the scrollbar width when there are
        ' more items than MaxDropDownItems. It never narrows below the current DropDownWidth.
        Dim value As Short = CShort(Com.DropDownWidth)
        Dim tempWidth As Short = 0
        Dim ft As Font = Com.Font
        Dim g As System.Drawing.Graphics = Com.CreateGraphics()
        Dim vertScrollBarWidth As Integer = IIf((Com.Items.Count > Com.MaxDropDownItems), SystemInformation.VerticalScrollBarWidth, 0)
        Try
            Dim s As String
            ' Items are read as String. A non-string item raises an error, and the Catch keeps the
            ' widest width found before it.
            For Each s In Com.Items
                If Not (s Is Nothing) Then
                    Dim size As SizeF = g.MeasureString(s.ToString().Trim(), ft)
                    tempWidth = CShort(size.Width + vertScrollBarWidth)
                    If value < tempWidth Then value = tempWidth
                End If
            Next
            Com.DropDownWidth = value
        Catch
            Com.DropDownWidth = value
        Finally
            g.Dispose()
        End Try
    End Sub


    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_E() As String)
        ' Refills the list from the table for the current language.
        Combo.Items.Clear()
        If InitValue(1) = 0 Then
            Combo.Items.AddRange(Str_C)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    Public Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0, Optional ByVal ShortFlag As Boolean = False) As String
        ' Flag 1 gives only the kPa part. Otherwise bar and psi are computed from the kPa string,
        ' which VB converts back to a number: 250 gives "250kPa , 2.50 bar , 36.25 psi", and 2.5
        ' bar with ShortFlag. A marker string is repeated in all three units.
        If Flag = 1 Then
            Return GetMonitorValue(PressValue) & " kPa"
        Else
            If GetMonitorValue(PressValue) = "++++" Or GetMonitorValue(PressValue) = "####" Then
                Return GetMonitorValue(PressValue) & "kPa , " & GetMonitorValue(PressValue) & " bar , " & GetMonitorValue(PressValue) & " psi"
            ElseIf ShortFlag Then
                Return GetMonitorValue(PressValue) & "kPa , " & Format((GetMonitorValue(PressValue)) / 100, "0.0") & " bar , " & Format((GetMonitorValue(PressValue)) * 0.145, "0.0") & " psi"
            Else
                Return GetMonitorValue(PressValue) & "kPa , " & Format((GetMonitorValue(PressValue)) / 100, "0.00") & " bar , " & Format((GetMonitorValue(PressValue)) * 0.145, "0.00") & " psi"
            End If
        End If
    End Function
    Public Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        ' Same pattern for temperature; the °F part comes from the signed register, so 0xFFD8
        ' gives "-40°C , -40°F".
        If Flag = 1 Then
            Return GetMonitorValue(TempValue) & " °C"
        Else
            If GetMonitorValue(TempValue) = "++++" Or GetMonitorValue(TempValue) = "####" Then
                Return GetMonitorValue(TempValue) & "°C , " & GetMonitorValue(TempValue) & "°F"
            Else
                Return GetMonitorValue(TempValue) & "°C , " & Format(32 + ((Cint16(TempValue)) * 1.8), "###") & "°F"
            End If
        End If
    End Function
    Public Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1) As String
        ' 0x7FFF and 0x7FFE become "++++" and "####". Other values are made signed with Cint16 and
        ' scaled to Point decimals, so 0xFFF6 with Point 1 gives "-1.0". Any other Point prints
        ' the integer.
        If monitorValue = &H7FFF Then
            GetMonitorValue = "++++"
        ElseIf monitorValue = &H7FFE Then
            GetMonitorValue = "####"
        ElseIf Point = 1 Then
            GetMonitorValue = Format(Cint16(monitorValue) / 10, "0.0")
        ElseIf Point = 2 Then
            GetMonitorValue = Format(Cint16(monitorValue) / 100, "0.00")
        ElseIf Point = 3 Then
            GetMonitorValue = Format(Cint16(monitorValue) / 1000, "0.000")
        Else
            GetMonitorValue = Cint16(monitorValue)
        End If
    End Function

    '获得当前语言文字
    Public Function GetLanString(ByVal Index As UInt16, ByVal Str_C() As String, ByVal Str_E() As String) As String
        ' An index past the end of the table returns "******" instead of throwing.
        Try
            If InitValue(1) = 0 Then
                Return Str_C(Index)
            Else
                Return Str_E(Index)
            End If
        Catch ex As Exception
            Return "******"
        End Try
    End Function


    Public Function CalculateCRC(ByVal Num As Integer, ByVal PYNum As Integer) As UInt32
        ' Modbus CRC over Num words of IndataConfig starting at PYNum, each fed low byte first,
        ' then high; the result is CRCH × 256 + CRCL. It overwrites the shared CRCH and CRCL, so
        ' it must not run while a frame is being built.
        Dim CRC_H7 As UInt16
        Dim CRC_H As UInt16
        Dim i As Integer
        CRCH = &HFF
        CRCL = &HFF
        For i = 0 To Num - 1
            CRC_H7 = IndataConfig_SYDETIX(PYNum + i) >> 8
            CRC_H = IndataConfig_SYDETIX(PYNum + i) And &HFF
            Calc_CRC(CRC_H)
            Calc_CRC(CRC_H7)
        Next
        Return CInt(CRCH) * 256 + CRCL

    End Function
    '将4个word转化为11个'字符

    Public Function Config2string(ByVal StartAddr As Short, Optional ByVal fromModValue As Boolean = False) As String
        ' Turns 11 words (22 bytes) into text. From ModConfig each word gives its high byte first;
        ' from IndataConfig its low byte first, in the order BitConverter returns on a
        ' little-endian machine.
        Dim strTemp As String = ""
        Dim i As Integer
        Dim iTemp As Integer
        Dim li As New List(Of Byte)
        Dim Size As Short = 11
        Dim tempdata() As Byte
        Dim tempValue As UInt16
        Try
            For i = 0 To (Size - 1)
                If fromModValue Then
                    tempValue = ModConfig_SYDETIX(StartAddr + i)
                    tempdata = BitConverter.GetBytes(tempValue)
                    li.Add(tempdata(1))
                    li.Add(tempdata(0))
                Else
                    tempValue = IndataConfig_SYDETIX(StartAddr + i)
                    tempdata = BitConverter.GetBytes(tempValue)
                    li.Add(tempdata(0))
                    li.Add(tempdata(1))
                End If
            Next
            ' Text ends at two zero bytes in a row or at a zero in the last byte; a lone zero goes
            ' to Chr. Bytes below 128 are single characters. A byte of 128 or more joins the next
            ' byte into one double-byte code for Chr, consuming both. Any error returns an empty
            ' string.
            For i = 0 To (li.Count - 1)
                If li(i) = 0 Then
                    If i = li.Count - 1 Then
                        Exit For
                    ElseIf li(i + 1) = 0 Then
                        Exit For
                    End If
                End If

                If li(i) < 128 Then
                    strTemp += Chr(li(i))
                ElseIf i = li.Count Then
                    Exit For
                Else
                    iTemp = li(i) * 256 + li(i + 1)
                    Dim ss As Char = Chr(iTemp)
                    strTemp += Chr(li(i) * 256 + li(i + 1))
                    i += 1
                End If
            Next
            strTemp = strTemp.Trim
            Return strTemp
        Catch ex As Exception
            Return ""
        End Try

    End Function
    '将文字转化为字
    Public Sub string2Config(ByVal str As String, ByVal StartAddr As Short, Optional ByVal toInitConfig As Boolean = False)
        ' Packs str into 11 words, low byte first, the inverse of Config2string's IndataConfig
        ' order. ASCII takes one byte, and other characters take the two bytes of their code page
        ' value, high first. Text is capped at 20 bytes, so at least two zero bytes follow; for
        ' example, "AB" gives a first word of 0x4241.
        Dim Size As Short = 11
        Dim i As Integer
        Dim strTemp As String
        Dim value As Integer
        Dim li As New List(Of Byte)
        Dim li0 As New List(Of Byte)
        If str Is Nothing Then Exit Sub
        str = str.Trim
        For i = 1 To str.Length
            strTemp = Mid(str, i, 1)
            value = Asc(strTemp)    '获取ASC值
            If value < 0 Or value >= 128 Then
                If li0.Count >= (Size * 2 - 3) Then Exit For
                '转换为中文编码后存储，中文占两个字节
                li0.Add(value >> 8 And &HFF)
                li0.Add(value And &HFF)
            Else
                If li0.Count >= (Size * 2 - 2) Then Exit For
                li0.Add(value)
            End If
        Next
        For i = li0.Count + 1 To (Size * 2)
            li0.Add(0)
        Next
        For i = 0 To (li0.Count \ 2 - 1)
            li.Add(li0(2 * i))
            li.Add(li0(2 * i + 1))
        Next
        ' toInitConfig False writes to InitConfig_SYDETIX, and True writes to
        ' IndataConfig_SYDETIX.
        If Not toInitConfig Then
            For i = 0 To (Size - 1)
                InitConfig_SYDETIX(StartAddr + i) = System.BitConverter.ToUInt16(li.ToArray, i * 2)
            Next
        Else
            For i = 0 To (Size - 1)
                IndataConfig_SYDETIX(StartAddr + i) = System.BitConverter.ToUInt16(li.ToArray, i * 2)
            Next
        End If

    End Sub

    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim y As Int32
        Dim x As Int32

        ' Keeps a text control's byte count, in the system default encoding, within MaxByte − 2
        ' (18 for the default 20), so double-byte characters count twice. It cuts at the longest
        ' prefix that fits, scanning lengths upward from half the limit, then moves the caret to
        ' the end. sender is used late-bound and must expose Text and SelectionStart.
        MaxByte = MaxByte - 2
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For y = CInt(Int(MaxByte / 2)) To MaxByte
                x = System.Text.Encoding.Default.GetBytes(Left(sender.Text, y)).Length
                If x = MaxByte Then
                    sender.Text = Left(sender.Text, y)
                    Exit Sub
                ElseIf x > MaxByte Then
                    sender.Text = Left(sender.Text, y - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

End Module
