' Exchanges a PLC program with a controller over a framed byte protocol and decodes its logic rows
' into display nodes. WritePLCData() sends the count, timer, counter, function and logic blocks
' through the private WritePLCData overload, which splits them into CRC-checked frames and waits
' for each echo. ReadPLCData() reads the same blocks back through the private ReadPLCData
' overload. That overload fills the module buffer tempPLCData, which the public method then slices
' into the module arrays. Both overloads hold Com_Hold while they run and report their result in
' ComData_Err.
Imports System.IO.Ports

Module Mod_PLCReadWrite
    ''' <summary>
    ''' The write addresses are contiguous and match the array sizes: 0x800C002 − 0x800C000 leaves 2
    ''' bytes for the count, and the next gaps of 0x28 = 40, 0x28 = 40 and 0x1B8 = 440 bytes hold
    ''' the timer, counter and function arrays, which leaves logic at 0x800C20A.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInt32 = &H800C000
    Public Const PLC_Addr_Timer As UInt32 = &H800C002
    Public Const PLC_Addr_Counter As UInt32 = &H800C02A
    Public Const PLC_Addr_Function As UInt32 = &H800C052
    Public Const PLC_Addr_Logic As UInt32 = &H800C20A
    Public Const PLC_Addr_LogicAddrNum As UInt16 = 22
    ''' <summary>
    ''' Register number used by the read path. The count is read here, and the remaining blocks
    ''' start one register later.
    ''' </summary>
    Public Const PLC_Addr_ReadData As UInt16 = 40000
    Public Const PLC_Addr_DebugData As UInt16 = 50000

    Public PLC_Count As Integer
    ''' <summary>
    ''' Up to 800 logic rows of 16 bytes each. ReadPLCData rejects counts above 800, so the row
    ''' index stays in range.
    ''' </summary>
    Public PLC_Logic_Data(799, 15) As Byte
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(439) As Byte
    Public PLC_Debug_Data(202) As UInt16
    Public PLC_Debug_Use_Flag(39) As Boolean '1-40
    Public PLC_Debug_Use_Counter(19) As Boolean '1-20
    Public PLC_Debug_Use_Timer(19) As Boolean '1-20
    Public PLC_Debug_Use_Variable(39) As Boolean '1-40

    Public Display_Over As Boolean = False

    ''' <summary>
    ''' Filled by the private ReadPLCData and resized on every call. The public ReadPLCData reads it
    ''' immediately afterwards, so another read in between would overwrite it.
    ''' </summary>
    Private tempPLCData As Byte()

    ''' <summary>
    ''' Sends the whole program in a fixed order: a control command with value 0, then 1, then the
    ''' data blocks, then a control command with value 2. Any failed step sets WorkNum to 0 and
    ''' stops, so later blocks are not sent.
    ''' </summary>
    Public Sub WritePLCData()
        'Write PLC Count,Timer,Counter,Function,Logic
        frmmain.ToolStripProgressBar1.Value = 0
        ' For function 0x9 the third argument is carried in the frame's length field, so 0, 1 and
        ' 2 act as command codes rather than byte counts.
        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 0, Nothing) = False Then WorkNum = 0 : Exit Sub
        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 1, Nothing) = False Then WorkNum = 0 : Exit Sub  '查询
        Call DelayTime(100)


        Dim datas(1) As Byte
        ' The count goes out little-endian; for example, 300 is sent as bytes 44 and 1.
        datas(0) = CInt(PLC_Count) And 255
        datas(1) = CInt(PLC_Count) >> 8

        If WritePLCData(0, &HA, PLC_Addr_PLCCount, &H2, datas) = False Then WorkNum = 0 : Exit Sub
        If WritePLCData(0, &HA, PLC_Addr_Timer, PLC_Timer_Data.Length, PLC_Timer_Data) = False Then WorkNum = 0 : Exit Sub
        If WritePLCData(0, &HA, PLC_Addr_Counter, PLC_Counter_Data.Length, PLC_Counter_Data) = False Then WorkNum = 0 : Exit Sub
        If WritePLCData(0, &HA, PLC_Addr_Function, PLC_Function_Data.Length, PLC_Function_Data) = False Then WorkNum = 0 : Exit Sub
        ' Only the first PLC_Count rows are flattened. With a count of 3 that is 48 bytes, which
        ' the private writer sends in one frame because 48 is at most 52.
        If PLC_Count > 0 Then
            Dim TempData() As Byte = TwoToOneArray(PLC_Logic_Data, PLC_Count)
            If WritePLCData(0, &HA, PLC_Addr_Logic, TempData.Length, TempData) = False Then WorkNum = 0 : Exit Sub
        End If

        If WritePLCData(0, &H9, PLC_Addr_PLCCount, 2, Nothing) = False Then WorkNum = 0 : Exit Sub  '下发完毕


        frmmain.ToolStripProgressBar1.Value = 100
    End Sub

    ''' <summary>
    ''' Returns False if either read fails or the reported count is above 800, which would overflow
    ''' PLC_Logic_Data. With a count of 0 it returns True before the progress bar is set to 100.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        Dim j As UInt16
        Dim i As Integer
        'PLC Count
        frmmain.ToolStripProgressBar1.Value = 0
        Frm_PLC.ListBox2.Items.Clear()

        ' Two bytes are one register, read little-endian. For example, bytes 3 and 1 give a count
        ' of 259.
        If ReadPLCData(ModAddr, 3, PLC_Addr_ReadData, 2) = False Then WorkNum = 0 : Return False
        ' The count is checked before it is stored, so a rejected value leaves PLC_Count
        ' unchanged.
        If CInt(tempPLCData(0)) + CInt(tempPLCData(1)) * 256 > 800 Then Return False
        PLC_Count = CInt(tempPLCData(0)) + CInt(tempPLCData(1)) * 256
        frmmain.ToolStripProgressBar1.Value = 5 '进度条

        'Read PLC Timer Counter Function

        If ReadPLCData(ModAddr, 3, PLC_Addr_ReadData + 1, PLC_Count * 16 + 40 + 40 + 440) = False Then WorkNum = 0 : Return False
        '0-39 Timer   40-79 Counter  
        For i = 0 To 39
            ' Buffer layout: bytes 0–39 timer, 40–79 counter, 80–519 function, then logic rows
            ' from 520.
            PLC_Timer_Data(i) = tempPLCData(i)
        Next
        For i = 40 To 79
            PLC_Counter_Data(i - 40) = tempPLCData(i)
        Next
        For i = 80 To 519
            PLC_Function_Data(i - 80) = tempPLCData(i)
        Next


        If PLC_Count = 0 Then Return True
        For i = 0 To PLC_Count - 1
            '0-15
            For j = 0 To 15
                ' Row i, column j comes from offset 520 + i*16 + j. For example, row 2, column 5
                ' reads offset 557.
                PLC_Logic_Data(i, j) = tempPLCData(520 + i * 16 + j)
            Next
        Next
        frmmain.ToolStripProgressBar1.Value = 100

        Return True
    End Function

    ''' <summary>
    ''' Decodes logic row i into one leaf node. Byte 4 selects the condition type and so decides
    ''' which bytes are read. Multi-byte fields are little-endian, for example bytes 5–6 as
    ''' byte6*256 + byte5. Labels use the first string set when InitValue(1) is 0 and the second set
    ''' otherwise.
    ''' </summary>
    Private Sub RestoreNode(ByRef tempNode As PLC_Condition_Node, ByVal i As Integer, _
                            ByVal tempPLCData(,) As Byte)
        tempNode.NodeType = Enum_NodeType.Leaf
        tempNode.NodeConditionType = tempPLCData(i, 4)
        Dim tempUInt16 As UInt16 = 0
        Dim tempS As String
        Dim Temp_Operator_ID As Byte
        Dim Value1, Value2 As Integer
        Select Case tempPLCData(i, 4)
            Case Enum_NodeConditionType.Source
                tempUInt16 = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)
                ' Source values below 256 are shown as source 0. For example, 0x0101 = 257 becomes
                ' source 1, which takes the period branch.
                If tempUInt16 >= 256 Then
                    tempNode.Source = tempUInt16 - 256
                Else
                    tempNode.Source = 0
                End If



                If tempNode.Source = 1 Then '周期
                    ' For a period source, bytes 12–13 hold a bit mask that GetDisplayStr turns
                    ' into a comma-separated label.
                    tempNode.Buttons = tempPLCData(i, 13) * 256 + tempPLCData(i, 12)
                    tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Period_C, Str_Period_E, Str_Period_E)

                Else
                    If InitValue(1) = 0 Then tempNode.LblTop.Text = Output_C(tempNode.Source) Else tempNode.LblTop.Text = Output_E(tempNode.Source)
                End If






            Case Enum_NodeConditionType.Counter
                tempNode.Counter = tempPLCData(i, 5)
                ' Counters and timers are stored from 0 but labelled from 1, so stored counter 0
                ' shows as "Counter# 1".
                tempNode.LblTop.Text = GetLanStr("计数器 ", "Counter# ", "計數器 ") + CStr(tempNode.Counter + 1)
            Case Enum_NodeConditionType.Timer
                tempNode.Timer = tempPLCData(i, 5)
                tempNode.LblTop.Text = GetLanStr("定时器 ", "Timer# ", "定時器 ") + CStr(tempNode.Timer + 1)
            Case Enum_NodeConditionType.Instrument
                tempNode.Instrument = tempPLCData(i, 5)
                tempNode.InstrumentOperator_ID = tempPLCData(i, 7)
                ' Value1 is bytes 8–11 and value2 is bytes 12–15, each an unsigned 32-bit
                ' little-endian number. CDbl keeps the top-byte products from overflowing Integer.
                tempNode.Operator_Value1 = tempPLCData(i, 11) * CDbl(256 ^ 3) + tempPLCData(i, 10) * CDbl(256 ^ 2) + _
                tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.Operator_Value2 = tempPLCData(i, 15) * CDbl(256 ^ 3) + tempPLCData(i, 14) * CDbl(256 ^ 2) + _
                tempPLCData(i, 13) * 256 + tempPLCData(i, 12)
                If InitValue(1) = 0 Then tempNode.LblTop.Text = Str_Instrument_C(tempNode.Instrument) Else tempNode.LblTop.Text = Str_Instrument_E(tempNode.Instrument)
                tempS = GetUnit(tempNode.Instrument)


                ' Operator 5 shows two bounds, value1 and value2. All other operators show only
                ' value1.
                If tempNode.InstrumentOperator_ID = 5 Then
                    Select Case tempNode.Instrument
                        ' Instruments 11 and 12 store tenths. For example, a raw value of 2205
                        ' shows as "220.5" followed by GetUnit's "V".
                        Case 11, 12
                            tempNode.LblBottom.Text = _
                            Format(tempNode.Operator_Value1 / 10.0, "0.0") & tempS & _
                            Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                            Format(tempNode.Operator_Value2 / 10.0, "0.0") & tempS
                        Case Else


                            tempNode.LblBottom.Text = tempNode.Operator_Value1 & _
                            tempS & Str_Operator_C(tempNode.InstrumentOperator_ID) & tempNode.Operator_Value2 & _
                            tempS
                    End Select

                Else
                    Select Case tempNode.Instrument
                        Case 11, 12
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                            Format(tempNode.Operator_Value1 / 10.0, "0.0") & tempS
                        Case Else
                            tempNode.LblBottom.Text = Str_Operator_C(tempNode.InstrumentOperator_ID) & _
                            tempNode.Operator_Value1 & tempS
                    End Select

                End If
            Case Enum_NodeConditionType.Variable
                tempNode.VariableNum = tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = tempPLCData(i, 11) * CDbl(256 ^ 3) + tempPLCData(i, 10) * CDbl(256 ^ 2) + _
                tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.VariableValue2 = tempPLCData(i, 15) * CDbl(256 ^ 3) + tempPLCData(i, 14) * CDbl(256 ^ 2) + _
                tempPLCData(i, 13) * 256 + tempPLCData(i, 12)
                ' Variables are stored from 0 and shown as X1, X2 and so on.
                tempNode.LblTop.Text = "X" & (tempNode.VariableNum + 1)
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 & _
                    Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                End If
            Case Enum_NodeConditionType.StartEndTime
                tempNode.StartTime = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.EndTime = tempPLCData(i, 11) * 256 + tempPLCData(i, 10)
                ' The high byte is the hour and the low byte is the minute. For example, 0x0817
                ' shows as "08:23".
                tempNode.LblTop.Text = Format(tempNode.StartTime >> 8, "00") & ":" & _
                Format(tempNode.StartTime And 255, "00") & "->" & _
                Format(tempNode.EndTime >> 8, "00") & ":" & _
                Format(tempNode.EndTime And 255, "00")
            Case Enum_NodeConditionType.WeekInMonth
                tempNode.WeekInMonth = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.WeekInMonth, Str_WeekInMonth_C, Str_WeekInMonth_E, Str_WeekInMonth_TW)
            Case Enum_NodeConditionType.DayOfWeek
                tempNode.DayOfWeek = tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfWeek, Str_Week_C, Str_Week_E, Str_Week_TW)
            Case Enum_NodeConditionType.DayOfMonth
                tempNode.DayOfMonth = tempPLCData(i, 11) * CDbl(256 ^ 3) + tempPLCData(i, 10) * CDbl(256 ^ 2) + _
                tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                ' DayOfMonth reads four bytes, so a 31-bit day mask fits. Each set bit picks one
                ' name from the day string array.
                tempNode.LblTop.Text = GetDisplayStr(tempNode.DayOfMonth, Str_Day_C, Str_Day_E, Str_Day_TW)
            Case Enum_NodeConditionType.Month
                tempNode.Month = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Month, Str_Month_C, Str_Month_E, Str_Month_TW)
            Case Enum_NodeConditionType.Year
                tempNode.Year = tempPLCData(i, 8)
                ' The byte is appended to the literal text "20", not added to a number.
                tempNode.LblTop.Text = "20" & CUInt(tempNode.Year)
            Case Enum_NodeConditionType.ButtonVKey
                tempNode.Buttons = tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.LblTop.Text = GetDisplayStr(tempNode.Buttons, Str_Button_9000A_C, Str_Button_9000A_E, Str_Button_9000A_TW)
            Case Enum_NodeConditionType.ExternalVariable
                ' External variables are addressed by a 16-bit parameter number from bytes 5–6 and
                ' shown as "P" plus that number. Their operator and values use the same layout as
                ' Variable.
                tempNode.Parameter_Address = tempPLCData(i, 6) * 256 + tempPLCData(i, 5)
                tempNode.VariableOperator_ID = tempPLCData(i, 7)
                tempNode.VariableValue1 = tempPLCData(i, 11) * CDbl(256 ^ 3) + tempPLCData(i, 10) * CDbl(256 ^ 2) + _
                tempPLCData(i, 9) * 256 + tempPLCData(i, 8)
                tempNode.VariableValue2 = tempPLCData(i, 15) * CDbl(256 ^ 3) + tempPLCData(i, 14) * CDbl(256 ^ 2) + _
                tempPLCData(i, 13) * 256 + tempPLCData(i, 12)
                tempNode.LblTop.Text = "P" & tempNode.Parameter_Address
                If tempNode.VariableOperator_ID = 5 Then
                    tempNode.LblBottom.Text = tempNode.VariableValue1 & _
                    Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue2
                Else
                    tempNode.LblBottom.Text = Str_Operator_C(tempNode.VariableOperator_ID) & tempNode.VariableValue1
                End If
        End Select
    End Sub

#Region "Read Write PLC data"
    ''' <summary>
    ''' Sends DataLeng bytes with function 0xA in frames of at most 52 data bytes. Each frame is
    ''' echoed by the device before the next one is sent. Function 0x9 sends a single 10-byte
    ''' command frame. It returns False at once when USB_Com is False, and in that case ComData_Err
    ''' is not updated.
    ''' </summary>
    Private Function WritePLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt64, _
                                  ByVal DataLeng As UInt16, _
                            Optional ByVal ByteDatas() As Byte = Nothing) As Boolean
        Dim temp(0) As Byte
        Dim SubDataSum, TemplID, SubStartAddr As UInt16
        Dim i, j, DataLengIn, ByteSum As UInt16
        Const RepeatNums As Byte = 3
        Dim Retry As Byte = RepeatNums
        Dim RepeatTimes As UInt16 = 0

        SubStartAddr = 0
        TemplID = 0


        DataLengIn = DataLeng

        If USB_Com = False Then Exit Function

        ' Every error, timeout or bad reply ends at Err_Handle, which releases Com_Hold and
        ' records the result.
        On Error GoTo Err_Handle
LoopAgain1:
        Com_Hold = True

        ' The sequence byte replaces the caller's Addr in every frame. It goes back to 1 after
        ' reaching 0xFF.
        If YzCode = &HFF Then YzCode = 0
        YzCode += 1
        Addr = YzCode

        Const MaxWriteByteSum As UInt16 = 52
        ' Example: 440 function bytes go out as eight 52-byte frames followed by one 24-byte
        ' frame.
        If DataLeng > MaxWriteByteSum Then
            SubDataSum = MaxWriteByteSum
        Else
            SubDataSum = DataLeng
        End If

        If frmmain.ToolStripProgressBar1.Value < 97 Then frmmain.ToolStripProgressBar1.Value += 1
        WritePLCData = False
        If Com_Err = True Then GoTo Err_Handle

        ' Command frame: sequence byte, function, 32-bit address big-endian, 16-bit length
        ' big-endian, then CRC low and high computed over the first 8 bytes.
        If FunNum = &H9 Then
            ReDim temp(9)
            temp(0) = Addr
            temp(1) = FunNum
            temp(2) = CByte(CLng(StartAddr) >> 24)
            temp(3) = CByte((CLng(StartAddr) >> 16) And 255)
            temp(4) = CByte((CLng(StartAddr) >> 8) And 255)
            temp(5) = CByte(CLng(StartAddr) And 255)
            temp(6) = CUInt(SubDataSum) >> 8
            temp(7) = CUInt(SubDataSum) And 255
            CRCH = 255
            CRCL = 255
            For j = 0 To 7
                Calc_CRC(temp(j))
            Next
            temp(8) = CRCL
            temp(9) = CRCH
        ElseIf (FunNum = &HA) Then
            'Com Protocol
            If SubDataSum = 0 Then Return True '数据下完
            ReDim temp(7 + SubDataSum + 1)
            '赋值流程协议部分
            temp(0) = Addr
            temp(1) = FunNum
            ' Each chunk's address is the block start plus the offset already sent. For example,
            ' the second function chunk goes to 0x800C052 + 52.
            temp(2) = CByte(CLng(StartAddr + TemplID) >> 24)
            temp(3) = CByte(((StartAddr + TemplID) >> 16) And 255)
            temp(4) = CByte(((StartAddr + TemplID) >> 8) And 255)
            temp(5) = CByte((StartAddr + TemplID) And 255)
            ' The length field is one byte here, which the 52-byte frame limit keeps in range.
            temp(6) = SubDataSum
            For j = 0 To SubDataSum - 1
                temp(7 + j) = CByte(ByteDatas(TemplID + j))
            Next
            CRCH = 255
            CRCL = 255
            ' The CRC covers the header and data, 7 + SubDataSum bytes, and is appended low byte
            ' first.
            For j = 0 To (6 + SubDataSum)
                Calc_CRC(temp(j))
            Next
            temp(6 + SubDataSum + 1) = CRCL
            temp(6 + SubDataSum + 2) = CRCH
        End If

        Dim ComRTime As Integer
        If USB_Com = True Then
            'usb
            If WriteReport(temp) = 0 Then GoTo Err_Handle
        Else
            'com

        End If

        Dim Ret As Int32
        ' The reply buffer has the same size as the frame just sent: 10 bytes for 0x9 and 9 +
        ' SubDataSum for 0xA.
        ReDim temp(9)

        If (FunNum = &HA) Then ReDim temp(7 + SubDataSum + 1)
        Tmr_Rxd_Flag = False
        ' The loop ends on the first reply from ReadReport or when Tmr_Rxd_Flag is set.
        ' Tmr_Rxd_Flag is cleared here, and the timer is armed for 1000 ms.
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True

        Dim Replied As Boolean = False
        While Tmr_Rxd_Flag = False
            If ReadReport(temp) Then Replied = True : Exit While
            If Tmr_Rxd_Flag Then Exit While
            System.Windows.Forms.Application.DoEvents()
        End While

        Tmr_Rxd.Enabled = False
        ' Only the echoed function byte is checked; the reply's CRC is not verified on this path.
        If Not Replied OrElse temp(1) <> FunNum Then GoTo Err_Handle

        ' The last chunk is the one where the remaining length fits in 52 bytes. Otherwise the
        ' offset advances and a new frame with a new sequence byte is built.
        If DataLeng <= MaxWriteByteSum Then
            WritePLCData = True
            GoTo Err_Handle
        Else
            TemplID = TemplID + SubDataSum
            DataLeng = DataLeng - MaxWriteByteSum
            GoTo LoopAgain1
        End If
Err_Handle:
        If WritePLCData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function


    ''' <summary>
    ''' Reads ByteSum bytes into tempPLCData as ByteSum/2 registers, split into requests of at most
    ''' 93 registers over USB and 120 otherwise. For example, 284 registers over USB are read as 93,
    ''' 93, 93 and then 5. Three attempts are shared by all chunks of one call, because Retry is
    ''' never reset.
    ''' </summary>
    Private Function ReadPLCData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, _
                                 ByVal ByteSum As UInt16) As Boolean
        Dim temp(7) As Byte
        Dim Ret As Int32
        Dim ByteSum_Rd, ReadLen, SubReadLen, SubStartAddr, StartAddrIndex As UInt16
        Dim j, Hd_Length As UInt16
        Dim MaxByte, RepeatTimes As UInt16
        RepeatTimes = 0

        SubStartAddr = 0

        ' Converts bytes to 16-bit registers. Callers pass even counts, so the division is exact.
        ByteSum_Rd = ByteSum / 2


        Const RepeatNums As Byte = 3
        Dim Retry As Byte = RepeatNums
        Dim Hd_Length1 As Byte = 3
        Dim idx As Integer

        ReDim tempPLCData(ByteSum - 1)

        On Error GoTo Err_Handle

LoopAgain:
        Com_Hold = True

        ' Over USB each chunk gets a fresh sequence byte as its address. Retries jump to
        ' LoopAgain3 and reuse the same one.
        If ComStyle = 2 Then    'usb
            MaxByte = 93
            If YzCode = &HFF Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            MaxByte = 120
        End If

        If ByteSum_Rd > MaxByte And FunNum = &H3 Then
            ReadLen = MaxByte
        Else
            ReadLen = ByteSum_Rd
        End If

LoopAgain3:

        ReadPLCData = False
        If frmmain.ToolStripProgressBar1.Value < 95 Then frmmain.ToolStripProgressBar1.Value += 1
        If Com_Err = True Then GoTo Err_Handle
        If ComStyle = 3 AndAlso Not TCPClient Is Nothing AndAlso TCPClient.Connected = False Then GoTo Err_Handle
        If FunNum = &H3 Then
            ' A function-3 reply is address, function, byte count, data and two CRC bytes, so data
            ' starts at offset 3. For example, 93 registers give a 191-byte reply.
            Hd_Length = ReadLen * 2 + 5
            SubReadLen = Hd_Length - 5
            Hd_Length1 = 3
        ElseIf FunNum = &H5 Then
            Hd_Length = 8
            SubReadLen = Hd_Length - 6
            Hd_Length1 = 4
        ElseIf FunNum = &H6 Then
            Hd_Length = 8
            SubReadLen = Hd_Length - 6
            Hd_Length1 = 3
        End If

        ' The request is laid out like a Modbus RTU frame: address, function, start register,
        ' register count, then CRC low and high.
        If ComStyle <> 3 Then   'tcp
            ReDim temp(7)
            temp(0) = Addr
            temp(1) = FunNum
            temp(2) = CInt((StartAddr + StartAddrIndex) >> 8)
            temp(3) = CInt(StartAddr + StartAddrIndex) And 255
            temp(4) = ReadLen >> 8
            temp(5) = ReadLen And 255
            CRCH = 255
            CRCL = 255
            Calc_CRC(temp(0))
            Calc_CRC(temp(1))
            Calc_CRC(temp(2))
            Calc_CRC(temp(3))
            Calc_CRC(temp(4))
            Calc_CRC(temp(5))
            temp(6) = CRCL
            temp(7) = CRCH
        End If

        Select Case ComStyle
            Case 2
                'USB
                If WriteReport(temp) = 0 Then GoTo Err_Handle
            Case 1
                'COM
                COM.WriteTimeout = 1000
                COM.ReadTimeout = 1000
                COM.DiscardOutBuffer()
                COM.DiscardInBuffer()
                COM.Write(temp, 0, 8)
            Case 3
                'tcp
            Case Else
        End Select

        ' A function code not handled above leaves Hd_Length at 0. In that case the method leaves
        ' before waiting for a reply.
        If Hd_Length = 0 Then Exit Function '目前因为数据库读取为0

        ReDim temp(Hd_Length - 1)
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True
        Select Case ComStyle
            Case 2
                'USB
                While Tmr_Rxd_Flag = False
                    If ReadReport(temp) Then Exit While
                    System.Windows.Forms.Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
            Case 3
                'Tcp
                If Not TCPClient Is Nothing Then
                    Tmr_Rxd.Interval = 5000
                    ' TCP sends no local frame. TCPClient is given the register and count and
                    ' supplies the payload in ReadData; a timeout uses up one attempt.
                    TCPClient.WriteAsyncData(CUShort(StartAddr + StartAddrIndex), ReadLen, FunNum, Nothing)

                    While Tmr_Rxd_Flag = False
                        If Not TCPClient Is Nothing Then
                            If TCPClient.ReadSuccess Then
                                temp = TCPClient.ReadData
                                Exit While
                            End If
                        End If

                        System.Windows.Forms.Application.DoEvents()
                    End While
                    If Tmr_Rxd_Flag = True Then
                        Retry -= 1
                        If Retry > 0 Then
                            GoTo LoopAgain3
                        Else
                            GoTo Err_Handle
                        End If
                    End If
                Else
                    GoTo Err_Handle
                End If

                Tmr_Rxd.Enabled = False
            Case 1
                'COM
                While Tmr_Rxd_Flag = False
                    ' The serial path waits until exactly the expected reply length is buffered or
                    ' the timer fires, then reads and clears the input buffer.
                    If COM.BytesToRead = Hd_Length Then Exit While
                    System.Windows.Forms.Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                If COM.BytesToRead <> 0 Then COM.Read(temp, 0, Hd_Length)
                COM.DiscardInBuffer()
        End Select


        If ComStyle <> 3 Then   'tcp
            CRCH = 255 : CRCL = 255
            ' The CRC is recomputed over everything except the last two bytes and compared with
            ' them. A mismatch counts as a failed attempt.
            For idx = 0 To Hd_Length - 3
                Calc_CRC(temp(idx))
                System.Windows.Forms.Application.DoEvents()
            Next
        End If

        If ComStyle = 3 Then    'tcp
            For idx = 0 To SubReadLen - 1
                ' Each chunk lands at StartAddrIndex*2 bytes. For example, the second 93-register
                ' chunk starts at byte 186.
                tempPLCData(idx + StartAddrIndex * 2) = temp(idx)
            Next
            ReadPLCData = True
        Else    'com
            If temp(Hd_Length - 2) = CRCL And temp(Hd_Length - 1) = CRCH Then
                For idx = 0 To SubReadLen - 1
                    tempPLCData(idx + StartAddrIndex * 2) = temp(idx + Hd_Length1)
                Next
                ReadPLCData = True
            End If
        End If
        If ReadPLCData = False Then
            Retry -= 1
            If Retry > 0 Then GoTo LoopAgain3
            GoTo Err_Handle
        End If

        ' More chunks remain only while the remaining register count exceeds the chunk size and
        ' the function is not 1, 5 or 6. Hd_Length is cleared so that it is recomputed for the
        ' next chunk.
        If (ByteSum_Rd > MaxByte) And FunNum <> &H1 And FunNum <> &H5 And FunNum <> &H6 Then
            StartAddrIndex += MaxByte
            ByteSum_Rd = ByteSum_Rd - MaxByte
            Hd_Length = 0
            GoTo LoopAgain
        End If

Err_Handle:
        If ReadPLCData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
    End Function
#End Region

    ''' <summary>
    ''' Flattens a two-dimensional array row by row. Element (i, j) goes to i*columns + j; for
    ''' example, (2, 5) with 16 columns goes to 37. With the default -1 every row is copied,
    ''' otherwise only the first Nums rows. A Nums of 0 yields an empty array.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        Dim temp() As Byte
        Dim i, j As Integer
        If Nums = -1 Then
            ReDim temp(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        Else
            ReDim temp(Nums * Source.GetLength(1) - 1)
            For i = 0 To Nums - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next
            Next
            Return temp
        End If
    End Function


    ''' <summary>
    ''' Maps an instrument code to the unit text shown after its values. Only 0, 11, 12 and 14 have
    ''' a unit; every other code gets an empty string.
    ''' </summary>
    Public Function GetUnit(ByVal InstrumentValue As Byte) As String
        Select Case InstrumentValue
            Case 0
                Return "r/min"
            Case 11, 12
                Return "V"
            Case 1 To 10, 15 To 30, 47 To 94, 95 To 106
                Return ""
            Case 14
                Return "h"
            Case 13
                Return ""
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Treats value as a bit mask: bit i adds the i-th name, and names are joined with commas. For
    ''' example, 5 gives name0 + "," + name2. Bits beyond the array's length are ignored, and 0
    ''' gives the fixed "unused" text.
    ''' </summary>
    Private Function GetDisplayStr(ByVal value As UInt32, ByVal Str_C() As String, _
        ByVal Str_E() As String, ByVal Str_TW() As String) As String
        Dim tempS As String
        Dim i As Integer
        Dim temp() As String
        If InitValue(1) = 0 Then
            If value = 0 Then Return "未使用"
            temp = Str_C
        Else
            If value = 0 Then Return "No Used"
            temp = Str_E
        End If
        tempS = ""
        For i = 0 To temp.Length - 1
            If ((value >> i) And 1) = 1 Then tempS = IIf(tempS = "", "", tempS & ",") & temp(i)
        Next
        Return tempS
    End Function

    ''' <summary>
    ''' Picks the first string when InitValue(1) is 0 and the second string otherwise.
    ''' </summary>
    Private Function GetLanStr(ByVal Str_C As String, ByVal Str_E As String, ByVal Str_TW As String) As String
        If InitValue(1) = 0 Then Return Str_C Else Return Str_E
    End Function


End Module
