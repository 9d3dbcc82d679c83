''' <summary>
''' Connects this tool to a controller module over a serial port. It sizes the shared tables and
''' sets up the port, then runs a step machine that advances one step per call. That machine polls
''' live data and serves queued commands, and the module also reads, compares and writes whole
''' configurations. Each module family has three parallel tables in Define: the InitConfig table
''' seeds the other two, ModConfig receives what the module reports, and IndataConfig holds the
''' values that WriteConfig sends. Below index 8116 a word goes out only where IndataConfig and
''' ModConfig differ; the 325 Chinese and 325 English text slots above that are gated per slot by
''' Config_string_addr. Works must run before anything else, because every later routine indexes the
''' arrays it sizes; failed polls and picture writes set WorkNum to 0, so the next HMC9000_Main call
''' reopens the port.
''' </summary>
Module HMC9000MainF
    ''' <summary>
    ''' Arrays are sized before the tables are loaded and copied. The three SYDETIX tables and the
    ''' three MIO14 tables start identical, so a write finds no difference until something edits or
    ''' reads them.
    ''' </summary>
    Public Sub Works()
        ' TotalConfigNum is used as an upper bound, so each of these tables holds TotalConfigNum +
        ' 1 words, indexed 0 to TotalConfigNum, the same range WriteConfig_SYDETIX walks.
        ReDim Define.IndataConfig_SYDETIX(Define.TotalConfigNum)
        ReDim Define.ModConfig_SYDETIX(Define.TotalConfigNum)
        ' Each ReDim bound is the last index, so every size is one more: BitData gets 209 words
        ' for the 209-register read at 0, RealTimeData 300 for the 300-register read at 300,
        ' RealTimeData_SPN 81 for the read at 1300, and JZSJData 30 for the read at 7800.
        ReDim Define.BitData(208)
        ReDim Define.RealTimeData(299)
        ReDim Define.RealTimeData_SPN(80)
        ReDim Define.JZSJData(29)
        ' RealTimeData_MIO14 gets 134 words to match the 134-register read at 12288; JZSJData1
        ' gets 10 words, of which the MIO14 poll fills only the first 6.
        ReDim Define.RealTimeData_MIO14(133)
        ReDim Define.JZSJData1(9)
        ReDim Define.GetName(Define.TotalConfigNum)
        ReDim Define.InitConfig_SYDETIX(Define.TotalConfigNum)

        ' The MIO14 tables hold 134 words, indexed 0 to 133, and WriteConfig_MIO14 sends each
        ' index to register 12288 + index.
        ReDim Define.IndataConfig_MIO14(133)
        ReDim Define.ModConfig_MIO14(133)
        ReDim Define.InitConfig_MIO14(133)

        ReadInitValue()
        ReadWords()
        InitConfig_Init()
        ' Passing 0 converts to False, the opposite of the default True that case 6 of
        ' HMC9000_Main uses just before a write.
        String_To_Config(0)
        Define.InitConfig_SYDETIX.CopyTo(Define.IndataConfig_SYDETIX, 0)
        Define.InitConfig_SYDETIX.CopyTo(Define.ModConfig_SYDETIX, 0)

        Define.InitConfig_MIO14.CopyTo(Define.IndataConfig_MIO14, 0)
        Define.InitConfig_MIO14.CopyTo(Define.ModConfig_MIO14, 0)


        AlarmName()
        PLC_Define.InitPLCAlarmStr()

        ''功能初始化

        Define.COM.BaudRate = Define.InitValue(3)
        ' The port uses 8 data bits and two stop bits; the baud rate set just above is
        ' InitValue(3), a string converted to a number on assignment.
        Define.COM.DataBits = 8
        Define.COM.StopBits = System.IO.Ports.StopBits.Two

        FrmMain.ToolStripMenuItem2.Checked = False
        FrmMain.ToolStripMenuItem3.Checked = False
        FrmMain.ToolStripMenuItem4.Checked = False
        ' The three items were all cleared first, so only the rates 4800, 9600 and 19200 produce a
        ' check mark, and any other InitValue(3) leaves the menu with none checked.
        Select Case Define.InitValue(3)
            Case "4800"
                FrmMain.ToolStripMenuItem2.Checked = True
            Case "9600"
                FrmMain.ToolStripMenuItem3.Checked = True
            Case "19200"
                FrmMain.ToolStripMenuItem4.Checked = True
        End Select
        ''定时器
        FrmMain.TmrMain.Enabled = True
    End Sub


    ''***********************************************************************
    ''功能：将界面的中配置数据添加到定义的配置表中
    ''输入：Config_flag True 界面到配置表 False 配置表到界面
    ''输出：无
    ''***********************************************************************
    Public Sub String_To_Config(Optional ByVal Config_flag As Boolean = True)
        Dim i As Integer

        ' Each of the 325 slots owns 11 table words: Chinese slot i starts at 8116 + 11i and
        ' English slot i at 11691 + 11i. Since 11691 = 8116 + 325 × 11, the English block follows
        ' the Chinese one with no gap and ends at word 15265; slot 2, for example, uses words 8138
        ' to 8148 and 11713 to 11723.
        For i = 0 To 324
            If i = 265 Then
                i = 265
            End If
            string2Config(Config_string_define_CN(i), 8116 + i * 11, Config_flag)
            string2Config(Config_string_define_US(i), 11691 + i * 11, Config_flag)

        Next
    End Sub

    ''***********************************************************************
    ''功能：数据配置
    ''输入：Config_flag True 界面到配置表 False 配置表到界面
    ''输出：无
    ''***********************************************************************
    Public Sub Config_To_String(Optional ByVal Config_flag As Boolean = False)
        Dim i As Integer

        ' Uses the same 11-word layout as String_To_Config to rebuild each Chinese and English
        ' string from the table; the bases 8116 and 11691 must stay in step with the string
        ' section of WriteConfig_SYDETIX.
        For i = 0 To 325 - 1
            Config_string_define_CN(i) = Config2string(8116 + i * 11, Config_flag)

            Config_string_define_US(i) = Config2string(11691 + i * 11, Config_flag)


        Next
    End Sub

    ''***********************************************************************
    ''功能：读所有配置
    ''输入：
    ''输出：Boolean
    ''***********************************************************************
    Public Function ReadConfig() As Boolean
        ReadConfig = False
        ' While Com_Hold is set, ReadConfig returns False without touching the port.
        If Define.Com_Hold Then Exit Function
        ' ReadWriteFlag is 1 for a read here, while case 6 of HMC9000_Main sets 2 before a write.
        Define.ReadWriteFlag = 1
        ' When ReadModConfig fails, an error box is shown and ReadConfig stays False; on success
        ' InData is taken as the freshly read words.
        If Not ReadModConfig() Then
            MsgBox(Info(ParaSet.info_Text.读取数据失败), vbCritical)
            Exit Function
        End If
        ' Only the module copy (ModConfig_MIO14 for an MIO14, else ModConfig_SYDETIX) is filled
        ' here. The caller decides whether the edited table follows.
        If Define.InitValue(0) = "MIO14" Then
            ' Array.Copy moves only TypeMIO14configNum words, while CopyTo on the other path
            ' copies all of InData from index 0 and throws if InData is longer than
            ' ModConfig_SYDETIX.
            Array.Copy(Define.InData, Define.ModConfig_MIO14, Define.TypeMIO14configNum)
        Else
            Define.InData.CopyTo(Define.ModConfig_SYDETIX, 0)
        End If
        ' Config_To_String(True) then rebuilds Config_string_define_CN and Config_string_define_US
        ' from the words at 8116 onward.
        Config_To_String(True)
        ReadConfig = True
    End Function

    ''' <summary>
    ''' Builds one flag per string slot (0..324), where 1 means WriteConfig_SYDETIX sends that
    ''' string. Slots set only under a condition, and slot 182, keep the 0 from the first loop
    ''' otherwise.
    ''' </summary>
    Private Sub Config_string_addr_init()
        Dim i As UInt16
        Dim j As UInt16
        Dim k As UInt16

        ' The flag array lives in Define and persists between writes, so without this reset a slot
        ' raised by an earlier call would stay 1 after its condition failed.
        For j = 0 To 324
            Define.Config_string_addr(j) = 0
        Next

        ' Slots 0 to 17 copy the raw first word of 11-word records starting at 674, so slot 5
        ' takes word 729. WriteConfig_SYDETIX sends a slot only when its flag is exactly 1, so a
        ' copied 2 counts as off.
        For j = 0 To 17
            Define.Config_string_addr(j) = Define.IndataConfig_SYDETIX((674 + 11 * j) + 0)
        Next
        ' Slots 18 to 31 copy the first word of 10-word records starting at 872, so slot 20 takes
        ' word 892.
        For j = 18 To 31
            Define.Config_string_addr(j) = Define.IndataConfig_SYDETIX((872 + 10 * (j - 18)) + 0)
        Next

        ' Slots 32 to 41 turn on when the first word of the matching 45-word record from 224 is
        ' positive; slot 33 checks word 269.
        For j = 32 To 41
            If Define.IndataConfig_SYDETIX((224 + 45 * (j - 32)) + 0) > 0 Then
                Define.Config_string_addr(j) = 1
            Else
                Define.Config_string_addr(j) = 0
            End If
        Next
        ' Slots 42 to 73 copy the first word of 11-word records from 3982, so slot 45 takes word
        ' 4015.
        For j = 42 To 73
            Define.Config_string_addr(j) = Define.IndataConfig_SYDETIX((3982 + 11 * (j - 42)) + 0)
        Next
        ' Words 131 to 136 each gate a group of slots, and only an exact 1 opens a group. Word 131
        ' gates slots 74 to 81 over 45-word records at 4654, the block that WriteConfig_SYDETIX
        ' skips when word 131 is 0. Inside an open group, a slot is raised only when the first
        ' word of its record is positive.
        If Define.IndataConfig_SYDETIX(131) = 1 Then
            For j = 74 To 81
                If Define.IndataConfig_SYDETIX((4654 + 45 * (j - 74)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If
        If Define.IndataConfig_SYDETIX(132) = 1 Then
            For j = 82 To 89
                If Define.IndataConfig_SYDETIX((5014 + 45 * (j - 82)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If
        If Define.IndataConfig_SYDETIX(133) = 1 Then
            For j = 90 To 97
                If Define.IndataConfig_SYDETIX((5374 + 45 * (j - 90)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If
        If Define.IndataConfig_SYDETIX(134) = 1 Then
            For j = 98 To 105
                If Define.IndataConfig_SYDETIX((5734 + 45 * (j - 98)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If
        ' Slots 106 to 129 and 130 to 153, 24 each, read 45-word records at 1912 and 2947, gated
        ' by words 135 and 136; the same two words decide whether WriteConfig_SYDETIX passes over
        ' the 1912 and 2947 blocks.
        If Define.IndataConfig_SYDETIX(135) = 1 Then
            For j = 106 To 129
                If Define.IndataConfig_SYDETIX((1912 + 45 * (j - 106)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If
        If Define.IndataConfig_SYDETIX(136) = 1 Then
            For j = 130 To 153
                If Define.IndataConfig_SYDETIX((2947 + 45 * (j - 130)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next
        End If

        ' Word 138 gates slots 154 to 165 and also forces slots 166 to 168 on, so when it is not 1
        ' all fifteen stay 0. WriteConfig_SYDETIX skips the 6409 to 6960 block when word 138 is 0.
        If Define.IndataConfig_SYDETIX(138) = 1 Then
            For j = 154 To 165
                If Define.IndataConfig_SYDETIX((6409 + 45 * (j - 154)) + 0) > 0 Then
                    Define.Config_string_addr(j) = 1
                End If
            Next

            Define.Config_string_addr(166) = 1
            Define.Config_string_addr(167) = 1
            Define.Config_string_addr(168) = 1
        End If
        ' Slots 169 to 174 copy the first word of 11-word records at 7121, so slot 170 takes word
        ' 7132.
        For j = 169 To 174
            Define.Config_string_addr(j) = Define.IndataConfig_SYDETIX((7121 + 11 * (j - 169)) + 0)
        Next
        ' Slots 177 to 181 read the second word, offset +1, of 10-word records at 7277, so slot
        ' 178 reads word 7288.
        For j = 177 To 181
            Define.Config_string_addr(j) = Define.IndataConfig_SYDETIX((7277 + 10 * (j - 177)) + 1)
        Next
        ' Slots 175 and 176 test words 7187 and 7232 for a positive value.
        For j = 175 To 176
            If Define.IndataConfig_SYDETIX((7187 + 45 * (j - 175)) + 0) > 0 Then
                Define.Config_string_addr(j) = 1
            Else
                Define.Config_string_addr(j) = 0
            End If
        Next
        ' Slots 203 to 242 use 4-word records at 6961. A slot is off only when its first word is 1
        ' and its second is 0, and on for any other pair; slot 205 (j = 2) looks at words 6969 and
        ' 6970.
        For j = 0 To 39
            If (Define.IndataConfig_SYDETIX(6961 + j * 4) = 1) And (Define.IndataConfig_SYDETIX(6962 + j * 4) = 0) Then
                Define.Config_string_addr(203 + j) = 0
            Else
                Define.Config_string_addr(203 + j) = 1
            End If
        Next

        ' Slots 243 to 249 turn on for a positive first word in 45-word records at 6094, so slot
        ' 244 checks word 6139.
        For j = 243 To 249 '积热报警
            If Define.IndataConfig_SYDETIX(6094 + 45 * (j - 243)) > 0 Then
                Define.Config_string_addr(j) = 1
            Else
                Define.Config_string_addr(j) = 0
            End If
        Next
        ' Slots 258 to 317 are only ever raised here and never cleared, so they rely on the reset
        ' loop at the top; slot 260 (j = 2) checks word 7549.
        For j = 0 To 59
            If Define.IndataConfig_SYDETIX(7541 + j * 4) > 0 Then
                Define.Config_string_addr(258 + j) = 1
            End If
        Next
        ' Slots 250 to 257 and 318 to 324 are sent on every write.
        Define.Config_string_addr(250) = 1
        Define.Config_string_addr(251) = 1
        Define.Config_string_addr(252) = 1
        Define.Config_string_addr(253) = 1
        Define.Config_string_addr(254) = 1
        Define.Config_string_addr(255) = 1
        Define.Config_string_addr(256) = 1
        Define.Config_string_addr(257) = 1
        Define.Config_string_addr(318) = 1
        Define.Config_string_addr(319) = 1
        Define.Config_string_addr(320) = 1
        Define.Config_string_addr(321) = 1
        Define.Config_string_addr(322) = 1
        Define.Config_string_addr(323) = 1
        Define.Config_string_addr(324) = 1
        ' Slots 183 to 202 read a 16-bit value, low byte first, from 22-byte records in
        ' PLC_Function_Data. For j = 3 the value is byte 66 + byte 67 × 256, and the slot turns on
        ' only when it equals 1; no other byte of a record is read here.
        For j = 0 To 19
            If (Mod_PLCReadWrite.PLC_Function_Data((j * 22US) + 0) + Mod_PLCReadWrite.PLC_Function_Data((j * 22US) + 0 + 1) * 256) = 1 Then
                Define.Config_string_addr(183 + j) = 1
            Else
                Define.Config_string_addr(183 + j) = 0
            End If
        Next
    End Sub


    ''***********************************************************************
    ''功能：写所有配置
    ''输入：无
    ''输出：Boolean
    ''***********************************************************************
    Public Function WriteConfig() As Boolean
        WriteConfig = False
        ' An InitValue(0) of "MIO14" selects the MIO14 path, and every other value uses the
        ' SYDETIX path.
        If Define.InitValue(0) = "MIO14" Then
            WriteConfig = WriteConfig_MIO14()
        Else
            WriteConfig = WriteConfig_SYDETIX()
        End If
    End Function
    Public Function WriteConfig_SYDETIX() As Boolean
        Dim utemp As UInt16
        Dim m As Integer
        Dim SAddr As UInt16 = 0
        Dim ConfigType As UInt16 = 0
        Dim SkipFlag As Boolean = False
        Dim Data As Byte()
        Dim Data1 As Byte()
        Dim BeSame As Boolean = False
        WriteConfig_SYDETIX = False
        ' The slot flags are rebuilt first, so the string section below tests them against the
        ' current IndataConfig_SYDETIX and PLC_Function_Data.
        Config_string_addr_init()
        For m = 0 To Define.TotalConfigNum
            ' Below 8116 a word counts only when the edited value differs from the module copy;
            ' from 8116 on, every word counts, and the string flags and byte test further down
            ' decide. With CancelFlag at 0 neither side holds, and control goes to the Else branch
            ' that ends the function.
            If ((m < 8116) And (Define.ModConfig_SYDETIX(m) <> (Define.IndataConfig_SYDETIX(m))) And (Define.CancelFlag <> 0)) Or ((m >= 8116) And (Define.CancelFlag <> 0)) Then
                ' Each index range maps to its own register block, and the offset within the range
                ' is kept: m = 700 falls in 674 to 871, giving SAddr = 7000 + 700 − 674 = 7026.
                ' HMC9000_Main refreshes ModConfig_SYDETIX from the same bases, so the two must
                ' change together.
                If m < 12 Then
                    SAddr = 5000 + m
                ElseIf m < 118 Then
                    SAddr = 5200 + m - 12
                ElseIf m < 209 Then
                    SAddr = 5700 + m - 118
                ElseIf m < 224 Then
                    SAddr = 6000 + m - 209
                ElseIf m < 674 Then
                    SAddr = 6200 + m - 224
                ElseIf m < 872 Then
                    SAddr = 7000 + m - 674
                ElseIf m < 1012 Then
                    SAddr = 7500 + m - 872
                ElseIf m < 1912 Then
                    SAddr = 8100 + m - 1012
                ElseIf m < 3982 Then


                    ' Assigning m inside the For loop moves the loop itself: m = 2946 with
                    ' SkipFlag set makes Next resume at 2947, so the first changed word in 1912 to
                    ' 2946 passes over the whole block when word 135 is 0. The 2947 block is
                    ' checked for skipping only when word 135 is nonzero and word 136 is 0.
                    If Define.IndataConfig_SYDETIX(135) = 0 Then
                        If m >= 1912 And m < 2947 Then
                            m = 2946
                            SkipFlag = True
                        End If
                    Else
                        If Define.IndataConfig_SYDETIX(136) = 0 Then
                            If m >= 2947 And m < 3982 Then
                                m = 3981
                                SkipFlag = True
                            End If
                        End If
                    End If

                    ' SAddr is still computed after a jump, but SkipFlag keeps it from being
                    ' written; when m = 2000 is sent, SAddr = 9600 + 88 = 9688.
                    SAddr = 9600 + m - 1912


                ElseIf m < 4334 Then

                    ' Words 129 and 130 gate the two 176-word halves, 3982 to 4157 and 4158 to
                    ' 4333, in the same pattern; when m = 4000 is sent, SAddr = 12500 + 18 =
                    ' 12518.
                    If Define.IndataConfig_SYDETIX(129) = 0 Then
                        If m >= 3982 And m < 4158 Then
                            m = 4157
                            SkipFlag = True
                        End If
                    Else
                        If Define.IndataConfig_SYDETIX(130) = 0 Then
                            If m >= 4158 And m < 4334 Then
                                m = 4333
                                SkipFlag = True
                            End If
                        End If
                    End If

                    SAddr = 12500 + m - 3982


                ElseIf m < 4654 Then

                    ' Words 127 and 128 gate the 160-word halves 4334 to 4493 and 4494 to 4653 in
                    ' the same pattern.
                    If Define.IndataConfig_SYDETIX(127) = 0 Then
                        If m >= 4334 And m < 4494 Then
                            m = 4493
                            SkipFlag = True
                        End If
                    Else
                        If Define.IndataConfig_SYDETIX(128) = 0 Then
                            If m >= 4494 And m < 4654 Then
                                m = 4653
                                SkipFlag = True
                            End If
                        End If
                    End If

                    SAddr = 13500 + m - 4334


                ElseIf m < 6094 Then            '基本参数

                    ' Words 131 to 134 gate four 360-word blocks from 4654 as a chain, each block
                    ' skipped only when its own word is 0 and every earlier word in the chain is
                    ' nonzero. With word 131 = 1 and word 132 = 0, a changed word in 5014 to 5373
                    ' jumps m to 5373.
                    If Define.IndataConfig_SYDETIX(131) = 0 Then
                        If m >= 4654 And m < 5014 Then
                            m = 5013
                            SkipFlag = True
                        End If
                    Else
                        If Define.IndataConfig_SYDETIX(132) = 0 Then
                            If m >= 5014 And m < 5374 Then
                                m = 5373
                                SkipFlag = True
                            End If
                        Else
                            If Define.IndataConfig_SYDETIX(133) = 0 Then
                                If m >= 5374 And m < 5734 Then
                                    m = 5733
                                    SkipFlag = True
                                End If
                            Else
                                If Define.IndataConfig_SYDETIX(134) = 0 Then
                                    If m >= 5734 And m < 6094 Then
                                        m = 6093
                                        SkipFlag = True
                                    End If
                                End If
                            End If
                        End If
                    End If

                    SAddr = 14500 + m - 4654
                ElseIf m < 6409 Then
                    SAddr = 17500 + m - 6094
                ElseIf m < 6961 Then
                    ' When word 138 is 0, the first changed word anywhere in 6409 to 6960 ends the
                    ' block: m becomes 6960 and Next resumes at 6961.
                    If (Define.IndataConfig_SYDETIX(138) = 0) Then
                        SkipFlag = True
                        m = 6960
                    End If
                    SAddr = 18500 + m - 6409
                ElseIf m < 7121 Then
                    SAddr = 17000 + m - 6961
                ElseIf m < 7341 Then
                    SAddr = 20000 + m - 7121
                ElseIf m < 7541 Then
                    ' Indexes 7341 to 7540 go to registers 3800 to 3999, below the other blocks,
                    ' so register order does not follow table order.
                    SAddr = 3800 + m - 7341
                ElseIf m < 7781 Then
                    SAddr = 9200 + m - 7541
                ElseIf m < 7986 Then
                    SAddr = 20250 + m - 7781
                ElseIf m < 8051 Then
                    SAddr = 20500 + m - 7986
                ElseIf m < 8116 Then
                    SAddr = 20600 + m - 8051
                ElseIf m < 15266 Then
                    ' Data and Data1 hold the bytes of the module word and the edited word. The
                    ' word is skipped when their first two bytes match in swapped order; on a
                    ' little-endian machine, a module value of &H4142 against an edited &H4241 is
                    ' skipped.
                    Data = BitConverter.GetBytes(Define.ModConfig_SYDETIX(m))
                    Data1 = BitConverter.GetBytes(Define.IndataConfig_SYDETIX(m))
                    If m < 11691 Then
                        ' Integer division by 11 gives the slot: m = 8130 gives (8130 − 8116) \ 11
                        ' = 1. If slot 1 is not flagged, m jumps to 8116 + 2 × 11 − 1 = 8137, and
                        ' Next resumes at 8138, the first word of slot 2.
                        ConfigType = (m - 8116) \ 11
                        If ConfigType = 265 Then
                            ConfigType = 265
                        End If
                        If Define.Config_string_addr(ConfigType) <> 1 Then
                            SkipFlag = True
                            m = (8116 + ((ConfigType + 1) * 11)) - 1
                        ElseIf ((Data(0) = Data1(1)) And (Data(1) = Data1(0))) Then
                            SkipFlag = True
                        End If
                        ' Chinese string words go to their own index with bit 15 set, since 8116 +
                        ' m − 8116 equals m; m = 8130 writes register 8130 + 32768 = 40898.
                        SAddr = 8116 + m - 8116 + (1 << 15)
                    ElseIf m < 15266 Then
                        ConfigType = (m - 11691) \ 11
                        If Define.Config_string_addr(ConfigType) <> 1 Then
                            SkipFlag = True
                            m = ((11691 + ((ConfigType + 1) * 11)) - 1)
                        ElseIf ((Data(0) = Data1(1)) And (Data(1) = Data1(0))) Then
                            SkipFlag = True
                        End If
                        ' English words add bits 15 and 13, so m = 11700 writes register 11700 +
                        ' 32768 + 8192 = 52660. The highest index, 15265, gives 56225, which still
                        ' fits the UInt16 SAddr.
                        SAddr = 11691 + m - 11691 + (1 << 15) + (1 << 13)
                    End If
                End If
                ' A failed write asks whether to retry or cancel. Retry subtracts one from m, so
                ' Next repeats the same word; cancel leaves the loop early, the bar stays below
                ' 100, and the function returns False.
                If Not SkipFlag Then
                    If Not ReadWriteData(0, 6, SAddr, Define.IndataConfig_SYDETIX(m), False) Then
                        If MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel) = vbRetry Then
                            m = m - 1
                        Else
                            Exit For
                        End If
                    End If
                Else
                    SkipFlag = False
                End If
            Else
                ' CancelFlag 0 stops the write here, at any index: bar and button are hidden and
                ' False returns at once. Case 6 of HMC9000_Main sets the flag back to 1 after each
                ' write attempt.
                If Define.CancelFlag = 0 Then
                    WriteConfig_SYDETIX = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function
                End If
            End If
            ' Progress runs from 30 to 100, and integer division reaches 100 only at m =
            ' TotalConfigNum, so the True test below means the loop ran to the last word.
            FrmMain.ToolStripProgressBar1.Value = 30 + (m * 70) \ Define.TotalConfigNum
        Next
        ' The WritePLC request is cleared before WritePLCData runs, so PLC data goes out after the
        ' configuration words. This also runs after a cancelled Exit For, though not after the
        ' CancelFlag exit.
        If Define.ComCmd.WritePLC Then
            Define.ComCmd.WritePLC = False
            Mod_PLCReadWrite.WritePLCData()

        End If
        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig_SYDETIX = True
    End Function

    Public Function WriteConfig_MIO14() As Boolean
        Dim utemp As UInt16
        Dim m As Integer
        Dim SAddr As UInt16 = 0
        Dim ConfigType As UInt16 = 0
        Dim SkipFlag As Boolean = False
        Dim BeSame As Boolean = False
        WriteConfig_MIO14 = False
        Config_string_addr_init()
        For m = 0 To Define.TypeMIO14configNum - 1
            ' Only words whose edited value differs from the module copy are sent, table index m
            ' going to register 12288 + m, so word 10 writes register 12298. With CancelFlag at 0,
            ' the Else branch exits with False.
            If ((Define.ModConfig_MIO14(m) <> (Define.IndataConfig_MIO14(m))) And (Define.CancelFlag <> 0)) Then
                If m < 134 Then
                    SAddr = 12288 + m
                End If
                If Not SkipFlag Then
                    ' Retry steps m back one so Next repeats the same word, and cancel leaves the
                    ' loop with the bar under 100.
                    If Not ReadWriteData(0, 6, SAddr, Define.IndataConfig_MIO14(m), False) Then
                        If MsgBox(Info(ParaSet.info_Text.写入数据失败), MsgBoxStyle.Exclamation Or MsgBoxStyle.RetryCancel) = vbRetry Then
                            m = m - 1
                        Else
                            Exit For
                        End If
                    End If
                Else
                    SkipFlag = False
                End If
            Else
                If Define.CancelFlag = 0 Then
                    WriteConfig_MIO14 = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function
                End If
            End If
            ' The divisor is the last index, so with 134 words, m = 133 gives 30 + 9310 \ 133 =
            ' 100, the value that makes the function return True.
            FrmMain.ToolStripProgressBar1.Value = 30 + (m * 70) \ (Define.TypeMIO14configNum - 1)
        Next
        If FrmMain.ToolStripProgressBar1.Value = 100 Then WriteConfig_MIO14 = True
    End Function

    ''' <summary>
    ''' Runs one step per call, and WorkNum is incremented on entry, so each case picks the next
    ''' step by the value it leaves. A value of 0 restarts at case 1 and reopens the port, and 2
    ''' resumes polling at case 3. A case that leaves its own number passes control to the next
    ''' command case. Case 2 reads the module type after case 1, case 3 polls data for the selected
    ''' tree node, and cases 4 to 11 serve the requests flagged in ComCmd in order.
    ''' </summary>
    Public Sub HMC9000_Main()

        Dim i As Integer
        Define.WorkNum += 1 'WorkNum是当前工作的标识
        Select Case Define.WorkNum
            Case 1
                ' Case 1 clears pending commands, keeps the data and type reads requested, and
                ' opens the port; if Com_Err is set or OpenCom fails, WorkNum 0 makes the next
                ' call run case 1 again.
                Define.ComCmd.RConfig = False
                Define.ComCmd.WConfig = False
                Define.ComCmd.RData = True
                Define.ComCmd.RModeConfig = True
                Define.ComCmd.WriteJZData = 0
                Define.ComCmd.RemoteControl = 0
                Define.ComCmd.EditPLC = False

                Define.RealTimeData(86) = 9030
                If Not Define.Com_Err Then
                    If Not OpenCom() Then Define.WorkNum = 0
                Else

                    Define.WorkNum = 0
                End If


            Case 2

                ' With RModeConfig off, Exit Select leaves WorkNum at 2, and the next call polls
                ' in case 3 without reading the type.
                If Not Define.ComCmd.RModeConfig Then Exit Select

                If Not ReadWriteData(Define.ModAddr, 3, 386, 1, False) Then
                    Define.WorkNum = 0
                Else
                    ' A value of 9100 or 9120 at register 386 selects the SYDETIX types. Any other
                    ' value makes register 4111 the type source, where 570 selects MIO14.
                    If (Not ((Define.InData(0) = 9100)) And (Not ((Define.InData(0) = 9120)))) Then
                        If Not ReadWriteData(Define.ModAddr, 3, 4111, 1, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                    End If
                    ' ControlType and ControlType1 both take InData(0) from whichever of the two
                    ' type reads ran last.
                    Define.ControlType = Define.InData(0)
                    Define.ControlType1 = Define.InData(0)

                    If Define.ControlType = 9100 Or Define.ControlType = 9120 Then ''SYDETIX控制
                        ' The ModConfig_SYDETIX indexes filled below must match the register map
                        ' in WriteConfig_SYDETIX: 6200 to 224, 7000 to 674, and 7500 to 872.
                        If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        ' RealTimeData takes the 300 registers read from address 300.
                        For i = 0 To 299
                            Define.RealTimeData(i) = Define.InData(i)
                        Next

                        If Not ReadWriteData(Define.ModAddr, 3, 6200, 450, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        For i = 0 To 450
                            Define.ModConfig_SYDETIX(224 + i) = Define.InData(224 + i)
                        Next

                        If Not ReadWriteData(Define.ModAddr, 3, 7000, 198, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        For i = 0 To 198
                            Define.ModConfig_SYDETIX(674 + i) = Define.InData(674 + i)
                        Next


                        If Not ReadWriteData(Define.ModAddr, 3, 7500, 140, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        For i = 0 To 140
                            Define.ModConfig_SYDETIX(872 + i) = Define.InData(872 + i)
                        Next
                        AlarmName()


                    Else

                        ' Any type other than 9100 or 9120 reads the 30 registers at 768 into
                        ' RealTimeData, the same read the MIO14 nodes use in case 3.
                        If Not ReadWriteData(Define.ModAddr, 3, 768, 30, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        For i = 0 To 29
                            Define.RealTimeData(i) = Define.InData(i)
                        Next


                    End If

                    ' Only the codes 9100, 9120 and 570 change InitValue(0), the menu checks and
                    ' the tree, so any other code leaves them as they were, unlike case 5, which
                    ' falls back to SYDETIXA. SYDETIX types select tree node 1 and MIO14 selects
                    ' node 0.
                    If Define.ControlType = 9100 Then ''SYDETIX控制
                        Define.InitValue(0) = "SYDETIXA"
                        FrmMain.HMC9000AMenuItem.Checked = True
                        FrmMain.HMC9000SMenuItem.Checked = False
                        FrmMain.MIO14MenuItem.Checked = False
                        FrmMain.TreeLanguage_9100A()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes(1)
                    ElseIf Define.ControlType = 9120 Then ''SYDETIX控制
                        Define.InitValue(0) = "SYDETIXS"
                        FrmMain.HMC9000AMenuItem.Checked = False
                        FrmMain.HMC9000SMenuItem.Checked = True
                        FrmMain.MIO14MenuItem.Checked = False
                        FrmMain.TreeLanguage_9100S()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes(1)
                    ElseIf Define.ControlType = 570 Then ''MIO14控制
                        Define.InitValue(0) = "MIO14"
                        FrmMain.HMC9000AMenuItem.Checked = False
                        FrmMain.HMC9000SMenuItem.Checked = False
                        FrmMain.MIO14MenuItem.Checked = True
                        FrmMain.TreeLanguage_MIO14()
                        FrmMain.TreeView1.SelectedNode = FrmMain.TreeView1.Nodes(0)


                    End If
                End If
            Case 3

                If Define.ControlType = 9100 Or Define.ControlType = 9120 Then ''SYDETIX控制
                    If Not ReadWriteData(Define.ModAddr, 3, 0, 209, False) Then
                        Define.WorkNum = 0
                        Exit Select
                    End If
                    For i = 0 To 208
                        ' The first 209 registers, starting at 0, fill BitData on every poll of an
                        ' SYDETIX type.
                        Define.BitData(i) = Define.InData(i)
                    Next
                    ' The debug read asks for as many registers from 50000 as PLC_Debug_Data has
                    ' elements and copies them back one for one.
                    If Define.ComCmd.ReadPLCDebugData Then
                        If Not ReadWriteData(Define.ModAddr, 3, CUShort(50000), CUShort(Mod_PLCReadWrite.PLC_Debug_Data.Length), False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                        For i = 0 To Mod_PLCReadWrite.PLC_Debug_Data.Length - 1
                            Mod_PLCReadWrite.PLC_Debug_Data(i) = Define.InData(i)
                        Next
                    End If
                    ' While EditPLC is set and no config read or write is pending, Exit Select
                    ' leaves the outer Select with WorkNum still 3. This skips the node reads and
                    ' the return to 2 below, and the next call runs case 4.
                    If Define.ComCmd.EditPLC And Not (Define.ComCmd.RConfig) And Not (Define.ComCmd.WConfig) Then
                        Exit Select
                    End If
                End If

                ' Tag_treeview picks the reads for the node on display, and each branch checks the
                ' control type first, so a node of the other family reads nothing. Exit Select
                ' inside a branch leaves only this inner Select, and the WorkNum 0 it set keeps
                ' the line after it from returning to 2.
                Select Case Define.Tag_treeview
                    Case &H110000, &H110200, &H110300
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 6200, 450, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 450
                                Define.ModConfig_SYDETIX(224 + i) = Define.InData(224 + i)
                            Next

                            ' 900 registers (912 − 12) from 8100 refresh ModConfig_SYDETIX from
                            ' index 1012, the block that WriteConfig_SYDETIX maps as 8100 + m −
                            ' 1012.
                            If Not ReadWriteData(Define.ModAddr, 3, 8100, 912 - 12, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 912 - 12
                                Define.ModConfig_SYDETIX(1012 + i) = Define.InData(1012 + i)
                            Next
                            AlarmName()

                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next
                            ''C1读取SPN FMI数据
                            If Not ReadWriteData(Define.ModAddr, 3, 1300, 81, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            ' The 81 SPN registers from 1300 exactly fill RealTimeData_SPN as
                            ' sized in Works.
                            For i = 0 To 80
                                Define.RealTimeData_SPN(i) = Define.InData(i)
                            Next
                        End If
                    Case &H110100

                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 7000, 198, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 198
                                Define.ModConfig_SYDETIX(674 + i) = Define.InData(674 + i)
                            Next


                            If Not ReadWriteData(Define.ModAddr, 3, 7500, 140, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 140
                                Define.ModConfig_SYDETIX(872 + i) = Define.InData(872 + i)
                            Next
                        End If
                    Case &H111000, &H112000, &H115000
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            ' 97 − 6 = 91 registers from 5700 cover table indexes 118 to 208, but
                            ' only indexes 125 to 139 (118 + 7 to 118 + 21) are refreshed.
                            If Not ReadWriteData(Define.ModAddr, 3, 5700, 97 - 6, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 7 To 21
                                Define.ModConfig_SYDETIX(118 + i) = Define.InData(118 + i)
                            Next

                        End If

                    Case &H116000
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 5700, (97 - 6), False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 7 To 21
                                Define.ModConfig_SYDETIX(118 + i) = Define.InData(118 + i)
                            Next

                            ' 315 registers from 17500 refresh indexes 6094 to 6408; 6409 − 6094 −
                            ' 1 = 314 is the last loop index.
                            If Not ReadWriteData(Define.ModAddr, 3, 17500, 315, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To (6409 - 6094 - 1)
                                Define.ModConfig_SYDETIX(6094 + i) = Define.InData(6094 + i)
                            Next


                        End If
                    Case &H121000
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 6200, 450, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 450
                                Define.ModConfig_SYDETIX(224 + i) = Define.InData(224 + i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0

                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            ' The 30 registers from 7800 fill all 30 words of JZSJData.
                            If Not ReadWriteData(Define.ModAddr, 3, 7800, 30, False) Then
                                Define.WorkNum = 0

                                Exit Select
                            End If
                            For i = 0 To 30 - 1
                                Define.JZSJData(i) = Define.InData(i)
                            Next
                        End If

                    Case &H113000

                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 5700, 97 - 6, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 7 To 21
                                Define.ModConfig_SYDETIX(118 + i) = Define.InData(118 + i)
                            Next


                            ' 352 registers from 12500 refresh indexes 3982 to 4333; the loop end
                            ' 14334 − 13982 − 1 = 351 gives the same count.
                            If Not ReadWriteData(Define.ModAddr, 3, 12500, 352, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To (14334 - 13982 - 1)
                                Define.ModConfig_SYDETIX(3982 + i) = Define.InData(3982 + i)
                            Next

                        End If
                    Case &H114000
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 5700, 97 - 6, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 7 To 21
                                Define.ModConfig_SYDETIX(118 + i) = Define.InData(118 + i)
                            Next

                            ' 334 − 14 = 320 registers from 13500 refresh indexes 4334 to 4653.
                            If Not ReadWriteData(Define.ModAddr, 3, 13500, 334 - 14, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 319
                                Define.ModConfig_SYDETIX(4334 + i) = Define.InData(4334 + i)
                            Next

                        End If
                    Case &H210000
                        ' For MIO14 this node reads three things: the 30 registers at 768, the
                        ' 134-word table from 12288 into RealTimeData_MIO14, and 6 registers from
                        ' 12416 into the start of JZSJData1.
                        If (Define.ControlType = 570) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 768, 30, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 29
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 12288, 134, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 133
                                Define.RealTimeData_MIO14(i) = Define.InData(i)
                            Next

                            If Not ReadWriteData(Define.ModAddr, 3, 12416, 6, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 5
                                Define.JZSJData1(i) = Define.InData(i)
                            Next
                        End If
                    Case &H120000
                        If (Define.ControlType = 9100) Or (Define.ControlType = 9120) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 300, 300, False) Then
                                Define.WorkNum = 0
                                Exit Select

                            End If
                            For i = 0 To 300 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next

                        End If


                    Case &H200000
                        If Define.ControlType = 570 Then
                            If Not ReadWriteData(Define.ModAddr, 3, 768, 30, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                            For i = 0 To 30 - 1
                                Define.RealTimeData(i) = Define.InData(i)
                            Next


                        End If
                End Select

                ' Polling repeats case 3 by setting WorkNum back to 2; a pending RemoteControl
                ' leaves it at 3, so the next call runs case 4.
                If (Define.WorkNum = 3) And (Define.ComCmd.RemoteControl = 0) Then Define.WorkNum = 2 '如果是当前的RemoteControl=0，这个将是无用的

            Case 4

                ' RemoteControl is a 1-based coil number where 0 means none, so RemoteControl = 5
                ' writes coil 4. Function 5 writes a single coil, &HFF00 setting it and 0 clearing
                ' it. RemoteContorlFlag is set to 1 after each write, so the clearing value goes
                ' out only when other code has set the flag to 0 first.
                If Define.ComCmd.RemoteControl = 0 Then
                    Define.WorkNum = 2
                Else
                    If (Define.RemoteContorlFlag = 0) Then 'RemoteControl没有经过修改过的（复位操作）
                        If Not ReadWriteData(Define.ModAddr, 5, CUShort(Define.ComCmd.RemoteControl - 1), 0, False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                    Else
                        If Not ReadWriteData(Define.ModAddr, 5, CUShort(Define.ComCmd.RemoteControl - 1), CUShort(&HFF00), False) Then
                            Define.WorkNum = 0
                            Exit Select
                        End If
                    End If
                    Define.RemoteContorlFlag = 1
                    Define.ComCmd.RemoteControl = 0
                    ' Case 5 follows only when a config read is pending; otherwise polling
                    ' resumes.
                    If (Define.WorkNum = 4) And (Not Define.ComCmd.RConfig) Then Define.WorkNum = 2
                End If


            Case 5
                ' Case 5 reads the type again, turns an unknown code into SYDETIXA, and then reads
                ' the whole configuration.
                If Not Define.ComCmd.RConfig Then
                    Define.WorkNum = 2
                Else


                    If Not ReadWriteData(Define.ModAddr, 3, 386, 1, False) Then
                        Define.WorkNum = 0
                    Else
                        If (Not ((Define.InData(0) = 9100)) And (Not ((Define.InData(0) = 9120)))) Then
                            If Not ReadWriteData(Define.ModAddr, 3, 4111, 1, False) Then
                                Define.WorkNum = 0
                                Exit Select
                            End If
                        End If
                        ' Display_Output_Costom stays True for the whole read and is cleared
                        ' afterward, whether or not ReadConfig succeeds.
                        Define.Display_Output_Costom = True
                        Define.ControlType = Define.InData(0)
                        If Define.ControlType = 9100 Then ''SYDETIX控制
                            Define.InitValue(0) = "SYDETIXA"
                        ElseIf Define.ControlType = 9120 Then
                            Define.InitValue(0) = "SYDETIXS"
                        ElseIf Define.ControlType = 570 Then ''MIO14控制
                            Define.InitValue(0) = "MIO14"

                        Else
                            ' An unrecognized type code is treated as SYDETIXA.
                            Define.InitValue(0) = "SYDETIXA"
                        End If

                        If ReadConfig() = True Then
                            FrmMain.ToolStripProgressBar1.Value = 100
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.ToolStripProgressBar1.Value = 0
                            ' After a read, IndataConfig_SYDETIX equals ModConfig_SYDETIX, so an
                            ' immediate write finds no changed word below index 8116.
                            If Define.InitValue(0) = "MIO14" Then
                                Define.ModConfig_MIO14.CopyTo(Define.IndataConfig_MIO14, 0)
                            Else
                                Define.InData.CopyTo(Define.IndataConfig_SYDETIX, 0)
                            End If
                            Define.ReadWriteFlag = 1
                            FrmMain.fr.Enabled = False
                            FrmMain.fr.Enabled = True
                            ' InitValue(1) = 1 selects the English labels, and any other value the
                            ' Chinese ones.
                            FrmMain.ToolStripLabel4.Text = IIf(Define.InitValue(1) = 1, "Current Module:", "当前模块：")
                            FrmMain.ToolStripLabel4.Visible = True
                            If Define.InitValue(0) = "SYDETIXA" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(Define.InitValue(1) = 1, "SYDETIXAModule", "SYDETIXA模块")
                                FrmMain.HMC9000AMenuItem.Checked = True
                                FrmMain.HMC9000SMenuItem.Checked = False
                                FrmMain.MIO14MenuItem.Checked = False
                                FrmMain.HMC9000AMenuItem.PerformClick()
                            ElseIf Define.InitValue(0) = "SYDETIXS" Then ''SYDETIX控制
                                FrmMain.ToolStripTextBox4.Text = IIf(Define.InitValue(1) = 1, "SYDETIXSModule", "SYDETIXS模块")
                                FrmMain.HMC9000AMenuItem.Checked = False
                                FrmMain.HMC9000SMenuItem.Checked = True
                                FrmMain.MIO14MenuItem.Checked = False
                                FrmMain.HMC9000SMenuItem.PerformClick()
                            ElseIf Define.InitValue(0) = "MIO14" Then
                                FrmMain.ToolStripTextBox4.Text = IIf(Define.InitValue(1) = 1, "RPU560BModule", "RPU560B模块")
                                FrmMain.HMC9000AMenuItem.Checked = False
                                FrmMain.HMC9000SMenuItem.Checked = False
                                FrmMain.MIO14MenuItem.Checked = True
                                FrmMain.MIO14MenuItem.PerformClick()

                            Else
                                FrmMain.ToolStripTextBox4.Text = IIf(Define.InitValue(1) = 1, "SYDETIXAModule", "SYDETIXA模块")
                                FrmMain.HMC9000AMenuItem.Checked = True
                                FrmMain.HMC9000SMenuItem.Checked = False
                                FrmMain.MIO14MenuItem.Checked = False
                                FrmMain.HMC9000AMenuItem.PerformClick()
                            End If

                            Define.ToolStripTB4 = True

                            FrmMain.ToolStripTextBox4.Visible = True
                            MsgBox(Info(ParaSet.info_Text.读取配置完成), vbInformation, Info(ParaSet.info_Text.提示))
                        Else
                            MsgBox(Info(ParaSet.info_Text.读取数据失败), vbInformation, Info(ParaSet.info_Text.提示))
                        End If

                        ' RConfig is cleared on success and on failure alike, so a failed read is
                        ' not tried again until it is requested anew.
                        Define.ComCmd.RConfig = False
                        Define.Display_Output_Costom = False
                        If (Define.WorkNum = 5) And (Not Define.ComCmd.WConfig) Then Define.WorkNum = 2
                    End If
                End If
            Case 6
                If Not Define.ComCmd.WConfig Then
                    Define.WorkNum = 2
                Else
                    ' Levels 0 and 3 open the password dialog, and only levels 1, 2, 4 and 5 may
                    ' write, so a level still at 0 or 3 after the dialog gets the refusal box.
                    If (Define.OperatePower = 0) Or (Define.OperatePower = 3) Then
                        InPW.ShowDialog()
                    End If
                    If (Define.OperatePower = 1) Or (Define.OperatePower = 2) Or (Define.OperatePower = 4) Or (Define.OperatePower = 5) Then

                        FrmMain.ToolStripProgressBar1.Value = 0  '用于保存条
                        FrmMain.ToolStripProgressBar1.Visible = True
                        FrmMain.Button1.Text = IIf(Define.InitValue(1) = 1, "Cancel", "取消")
                        FrmMain.Button1.Visible = True
                        Define.ReadWriteFlag = 2


                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True

                        ' With the default True, String_To_Config moves the edited strings into
                        ' the table words from 8116 before the module is read and compared.
                        String_To_Config()
                        Define.ComCmd.RModeConfig = True

                        ' The module's current values become ModConfig_SYDETIX, so WriteConfig
                        ' compares edits against what the module holds now, not against the last
                        ' read.
                        If Not ReadModConfig() Then
                            ' A failed read sets WorkNum to 0, so the call after this case reopens
                            ' the port; WriteConfig below runs in either case.
                            Define.WorkNum = 0

                        ElseIf Define.InitValue(0) = "MIO14" Then
                            Array.Copy(Define.InData, Define.ModConfig_MIO14, Define.TypeMIO14configNum)
                        Else : Define.InData.CopyTo(Define.ModConfig_SYDETIX, 0)
                        End If


                        If WriteConfig() = True Then

                            ' After a successful write, Config_To_String(False) rebuilds the
                            ' strings from the table words.
                            Config_To_String(False)
                            FrmMain.ToolStripProgressBar1.Visible = False
                            FrmMain.Button1.Visible = False
                            MsgBox(Info(ParaSet.info_Text.模块配置写入完成), vbInformation, Info(ParaSet.info_Text.提示))
                        Else
                            MsgBox(Info(ParaSet.info_Text.写入数据失败), vbInformation, Info(ParaSet.info_Text.提示))

                        End If


                    Else
                        MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), vbInformation, Info(ParaSet.info_Text.提示))
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                    End If
                    ' CancelFlag goes back to 1 after every write attempt, so a cancel affects
                    ' only the write that was running.
                    Define.CancelFlag = 1
                    Define.ComCmd.WConfig = False
                    If (Define.WorkNum = 6) And (Not Define.ComCmd.ReadEventLog) Then Define.WorkNum = 2
                End If
            Case 7
                If Not Define.ComCmd.ReadEventLog Then
                    Define.WorkNum = 2
                Else
                    ' ReadEventlog shows its own progress, and this case hides and resets the bar
                    ' whether it succeeded or not.
                    If ReadEventlog() Then
                        MsgBox(Info(ParaSet.info_Text.读历史记录成功))
                    Else
                        MsgBox(Info(ParaSet.info_Text.读历史记录失败))
                    End If
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    Define.ComCmd.ReadEventLog = False
                    If (Define.WorkNum = 7) And (Not Define.ComCmd.ClrEventLog) Then Define.WorkNum = 2
                End If
            Case 8
                If Not Define.ComCmd.ClrEventLog Then
                    Define.WorkNum = 2
                Else

                    ' Clearing needs a level from 1 to 5, and a level of 0 prompts for a password
                    ' first.
                    If (Define.OperatePower = 0) Then
                        InPW.ShowDialog()
                    End If
                    If (Define.OperatePower = 1) Or (Define.OperatePower = 2) Or (Define.OperatePower = 3) Or (Define.OperatePower = 4) Or (Define.OperatePower = 5) Then

                        ' Zero is written to 30000 and then 30001, the count and head that
                        ' ReadEventlog reads first, so a count of 0 makes it return an empty list.
                        ' The grid is cleared only when both writes succeed.
                        If Not ReadWriteData(0, 6, 30000, 0, False) Then
                            MsgBox(Info(ParaSet.info_Text.清除历史记录失败), vbOKOnly)
                        Else
                            If Not ReadWriteData(0, 6, 30001, 0, False) Then
                                MsgBox(Info(ParaSet.info_Text.清除历史记录失败), vbOKOnly)
                            Else
                                Frm_HMC9000_Event.DataGridView1.Rows.Clear()
                                Frm_HMC9000_Event.DataGridView1.Refresh()
                                MsgBox(Info(ParaSet.info_Text.清除历史记录成功), vbOKOnly)
                            End If
                        End If
                    End If
                    Define.ComCmd.ClrEventLog = False
                    If (Define.WorkNum = 8) And (Define.ComCmd.WriteJZData = 0) Then Define.WorkNum = 2

                End If
            Case 9
                If Define.ComCmd.WriteJZData = 0 Then
                    Define.WorkNum = 2
                Else

                    ' Writing JZ data prompts at level 0 or 2 and needs level 1, 3, 4 or 5.
                    If (Define.OperatePower = 0) Or (Define.OperatePower = 2) Then
                        InPW.ShowDialog()
                    End If
                    If (Define.OperatePower = 1) Or (Define.OperatePower = 3) Or (Define.OperatePower = 4) Or (Define.OperatePower = 5) Then

                        ' With a one-element JZAddrBuf, values go to consecutive registers from
                        ' WriteJZData, so WriteJZData = 7800 with three values writes 7800, 7801
                        ' and 7802. Otherwise JZAddrBuf(i) gives each value its own register and
                        ' must be at least as long as JZDataBuf. ReDim JZAddrBuf(0) afterward
                        ' restores the one-element form, but a failed write exits before reaching
                        ' it.
                        For i = 0 To Define.JZDataBuf.Length - 1
                            If Define.JZAddrBuf.Length = 1 Then
                                If Not ReadWriteData(0, 6, Define.ComCmd.WriteJZData + i, Define.JZDataBuf(i), False) Then
                                    Define.WorkNum = 0
                                    Define.ComCmd.WriteJZData = 0
                                    Exit Select
                                End If

                            Else
                                If Not ReadWriteData(0, 6, Define.JZAddrBuf(i), Define.JZDataBuf(i), False) Then
                                    Define.WorkNum = 0
                                    Define.ComCmd.WriteJZData = 0
                                    Exit Select
                                End If

                            End If

                        Next
                        ReDim Define.JZAddrBuf(0)

                    End If
                    Define.ComCmd.WriteJZData = 0
                    If (Define.WorkNum = 9) And (Not Define.ComCmd.ReadRecordingLog) Then Define.WorkNum = 2
                End If
            Case 10
                If Not Define.ComCmd.ReadRecordingLog Then
                    Define.WorkNum = 2
                Else
                    If ReadRecordinglog() Then
                        MsgBox(Info(ParaSet.info_Text.读历史记录成功))
                    Else
                        MsgBox(Info(ParaSet.info_Text.读历史记录失败))
                    End If
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    Define.ComCmd.ReadRecordingLog = False
                    If (Define.WorkNum = 10) And (Not Define.ComCmd.ClrRecordingLog) Then Define.WorkNum = 2
                End If
            Case 11
                If Not Define.ComCmd.ClrRecordingLog Then
                    Define.WorkNum = 2
                Else

                    If (Define.OperatePower = 0) Then
                        InPW.ShowDialog()
                    End If
                    If (Define.OperatePower = 1) Or (Define.OperatePower = 2) Or (Define.OperatePower = 3) Or (Define.OperatePower = 4) Or (Define.OperatePower = 5) Then

                        ' Zero goes to 24576 and 24577, the count and head that ReadRecordinglog
                        ' reads first.
                        If Not ReadWriteData(0, 6, 24576, 0, False) Then
                            MsgBox(Info(ParaSet.info_Text.清除历史记录失败), vbOKOnly)
                        Else
                            If Not ReadWriteData(0, 6, 24577, 0, False) Then
                                MsgBox(Info(ParaSet.info_Text.清除历史记录失败), vbOKOnly)
                            Else
                                Frm_HMC9000_Recording.DataGridView1.Rows.Clear()
                                Frm_HMC9000_Recording.DataGridView1.Refresh()
                                MsgBox(Info(ParaSet.info_Text.清除历史记录成功), vbOKOnly)
                            End If
                        End If
                    End If
                    Define.ComCmd.ClrRecordingLog = False
                    ' No command follows case 11, so it hands back to polling rather than to a
                    ' further step.
                    If (Define.WorkNum = 11) Then
                        Define.WorkNum = 2
                    End If

                End If


            ' Any WorkNum with no case sets 1 here, so the next call runs case 2 without reopening
            ' the port.
            Case Else
                Define.WorkNum = 1
        End Select
    End Sub

    ''***********************************************************************
    ''功能：读事件记录
    ''输入：无
    ''输出：Boolean
    ''***********************************************************************
    Public Function ReadEventlog() As Boolean
        Dim addr As UInt16
        Dim Name As String
        Dim i As Integer, k As Integer, ALog As UInt16
        ReadEventlog = False
        ' The two registers at 30000 are the record count and the head index that the ordering
        ' step at the end uses.
        If Not ReadWriteData(Define.ModAddr, 3, 30000, 2, False) Then Exit Function
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        Dim RecordNum As Integer = Define.InData(0)
        Dim LogHead As Integer = Define.InData(1)
        ' An empty log leaves EventRecord with no elements and returns True without calling
        ' Frm_HMC9000_Event.ReadLog.
        If RecordNum = 0 Then
            ReDim Define.EventRecord(-1)
            ReadEventlog = True
            Exit Function
        End If
        ReDim Define.EventRecord(RecordNum - 1)
        FrmMain.ToolStripProgressBar1.Value = 10

        ' Each record is 12 registers, all read in one request from 30002, so 20 records read 240
        ' registers.
        If Not ReadWriteData(Define.ModAddr, 3, 30002, 12 * RecordNum, False) Then Exit Function
        FrmMain.ToolStripProgressBar1.Value = 85
        k = 0
        For i = 0 To RecordNum * 12 - 1 Step 12
            ' Word 0 carries the category in its top 4 bits and the item code in its low 12, so
            ' &H4005 is category 4, item 5. Only categories 1, 4, 8 and 12 get a name; the rest
            ' store a blank type and item.
            ALog = Define.InData(i) >> 12   ''日志类别
            Select Case ALog
                Case 1  ''停机报警事件
                    Define.EventRecord(k).EventType = Info(ParaSet.info_Text.停机报警事件)
                    Name = EventLogName(CByte(ALog), Define.InData(i) Mod (1 << 12))
                Case 4  ''警告报警事件
                    Define.EventRecord(k).EventType = Info(ParaSet.info_Text.警告报警事件)
                    Name = EventLogName(CByte(ALog), Define.InData(i) Mod (1 << 12))
                Case 8  ''报警
                    Define.EventRecord(k).EventType = Info(ParaSet.info_Text.报警)
                    Name = EventLogName(CByte(ALog), Define.InData(i) Mod (1 << 12))
                Case 12  ''减载报警
                    Define.EventRecord(k).EventType = Info(ParaSet.info_Text.减载报警)
                    Name = EventLogName(CByte(ALog), Define.InData(i) Mod (1 << 12))
                Case Else
                    Define.EventRecord(k).EventType = " "
                    Name = " "
            End Select
            Define.EventRecord(k).EventItem = Name
            Define.EventRecord(k).EventData = Define.InData(i + 1)		''日志数据
            ' Words 2 to 5 each pass through GetMonitorValue with −1 as the second argument.
            Define.EventRecord(k).Speed = GetMonitorValue(Define.InData(i + 2), -1)
            Define.EventRecord(k).WaterTemp = GetMonitorValue(Define.InData(i + 3), -1)
            Define.EventRecord(k).OilTemp = GetMonitorValue(Define.InData(i + 4), -1)
            Define.EventRecord(k).OilPress = GetMonitorValue(Define.InData(i + 5), -1)
            ' Date and time are packed one value per byte, high byte first: word 6 holds year and
            ' month, word 7 day and hour, and word 8 minute and second. Each prints with two
            ' digits, and the year gets a 20 prefix.
            Define.EventRecord(k).EventDate = "20" & Format(Define.InData(i + 6) >> 8, "00") & "-" & Format(Define.InData(i + 6) Mod (1 << 8), "00") & "-" & Format(Define.InData(i + 7) >> 8, "00")
            Define.EventRecord(k).EventTime = Format(Define.InData(i + 7) Mod (1 << 8), "00") & ":" & Format(Define.InData(i + 8) >> 8, "00") & ":" & Format(Define.InData(i + 8) Mod (1 << 8), "00")
            ' Words 9 and 10 combine into the 32-bit SPN through CU16toUInt32, and word 11 is the
            ' FMI.
            Define.EventRecord(k).SPN = CU16toUInt32(Define.InData(i + 9), Define.InData(i + 10))
            Define.EventRecord(k).FMI = Define.InData(i + 11)

            k = k + 1
        Next
        FrmMain.ToolStripProgressBar1.Value = 95
        ' Below 500 records the whole list is reversed. From 500 on, the two runs split at LogHead
        ' are reversed separately: with 500 records and LogHead 3, indexes 0 to 2 become 2, 1, 0
        ' and 3 to 499 become 499 down to 3, giving 2, 1, 0, 499 … 3. A LogHead of 0 reverses the
        ' whole list.
        If RecordNum < 500 Then
            Array.Reverse(Define.EventRecord)
        Else : If LogHead = 0 Then
                Array.Reverse(Define.EventRecord)
            Else
                Array.Reverse(Define.EventRecord, 0, LogHead)
                Array.Reverse(Define.EventRecord, LogHead, RecordNum - LogHead)
            End If
        End If
        Frm_HMC9000_Event.ReadLog()
        ReadEventlog = True
    End Function

    ''***********************************************************************
    ''功能：读事件记录
    ''输入：无
    ''输出：Boolean
    ''***********************************************************************
    Public Function ReadRecordinglog() As Boolean
        Dim addr As UInt16
        Dim Name As String
        Dim i As Integer, k As Integer, ALog As UInt16
        Dim Data As UInt16
        ReadRecordinglog = False
        ' Uses ReadWriteData1 with function 4: the count and head come from 24576 and 24577, then
        ' 4 registers per record from 24578, so 20 records read 80 registers.
        If Not ReadWriteData1(Define.ModAddr, 4, 24576, 2, False) Then Exit Function
        FrmMain.ToolStripProgressBar1.Value = 2
        FrmMain.ToolStripProgressBar1.Visible = True
        Dim RecordNum As Integer = Define.InData(0)
        Dim LogHead As Integer = Define.InData(1)
        If RecordNum = 0 Then
            ReDim Define.EventRecord(-1)
            ReadRecordinglog = True
            Exit Function
        End If

        ReDim Define.EventRecord(RecordNum - 1)
        FrmMain.ToolStripProgressBar1.Value = 10

        If Not ReadWriteData1(Define.ModAddr, 4, 24578, 4 * RecordNum, False) Then Exit Function
        FrmMain.ToolStripProgressBar1.Value = 85
        k = 0
        For i = 0 To RecordNum * 4 - 1 Step 4
            ' Only the low 12 bits of word 0 pick the name from GetLanString's Chinese and English
            ' tables, and the top bits are dropped.
            Data = Define.InData(i + 0) Mod (1 << 12)  ''日志名称
            Name = GetLanString(Data, ParaSet.EventLogging_C, ParaSet.EventLogging_E)
            Define.EventRecord(k).EventItem = Name

            ' Words 1 to 3 pack date and time as in ReadEventlog, with year and month in word 1,
            ' day and hour in word 2, and minute and second in word 3. The results go into
            ' Define.EventRecord, the same array ReadEventlog fills, so whichever log was read
            ' last replaces the other.
            Define.EventRecord(k).EventDate = "20" & Format(Define.InData(i + 1) >> 8, "00") & "-" & Format(Define.InData(i + 1) Mod (1 << 8), "00") & "-" & Format(Define.InData(i + 2) >> 8, "00")
            Define.EventRecord(k).EventTime = Format(Define.InData(i + 2) Mod (1 << 8), "00") & ":" & Format(Define.InData(i + 3) >> 8, "00") & ":" & Format(Define.InData(i + 3) Mod (1 << 8), "00")

            k = k + 1
        Next
        FrmMain.ToolStripProgressBar1.Value = 95
        ' Ordering follows the same 500-record and LogHead rule as ReadEventlog.
        If RecordNum < 500 Then
            Array.Reverse(Define.EventRecord)
        Else : If LogHead = 0 Then
                Array.Reverse(Define.EventRecord)
            Else
                Array.Reverse(Define.EventRecord, 0, LogHead)
                Array.Reverse(Define.EventRecord, LogHead, RecordNum - LogHead)
            End If
        End If
        Frm_HMC9000_Recording.ReadLog()
        ReadRecordinglog = True
    End Function

    Public Sub WritePicture()
        Dim i As Integer, j As Integer
        Dim SsxwData As String
        FrmMain.ToolStripProgressBar1.Value = 0

        ' Function 9 sets the control value at WritePic_Addr to 0 and then 1 before the data, and
        ' to 2 after it. A failed step sets WorkNum to 0, so HMC9000_Main reopens the port on its
        ' next call.
        If Not ReadWriteZiKu(0, 9, Define.WritePic_Addr, 0, "0") Then
            Define.WorkNum = 0
            Exit Sub
        End If

        If Not ReadWriteZiKu(0, 9, Define.WritePic_Addr, 1, "0") Then
            Define.WorkNum = 0
            Exit Sub
        End If

        ' 循环遍历二维数组
        FrmMain.ToolStripProgressBar1.Value = 2
        SsxwData = ""
        ' PicData is walked row by row, first index outer, and each element becomes two uppercase
        ' hex digits, so 10 gives "0A". Right keeps only the last two digits, so a value above 255
        ' loses its high digits. The string is twice the element count long, and that length goes
        ' out with function 10.
        For i = 0 To Define.PicData.GetLength(0) - 1
            For j = 0 To Define.PicData.GetLength(1) - 1
                ' 输出每个元素的值
                SsxwData = SsxwData & Right("0" & Hex(Define.PicData(i, j)), 2)
            Next j

        Next i

        If Not ReadWriteZiKu(0, 10, Define.WritePic_Addr, Len(SsxwData), SsxwData) Then
            Define.WorkNum = 0
            Exit Sub
        End If

        ''写控制码
        FrmMain.ToolStripProgressBar1.Value = 90
        If Not ReadWriteZiKu(0, 9, Define.WritePic_Addr, 2, "0") Then
            Define.WorkNum = 0
            Exit Sub
        End If

        FrmMain.ToolStripProgressBar1.Value = 100
    End Sub

End Module
