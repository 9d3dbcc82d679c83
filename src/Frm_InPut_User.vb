''' <summary>
''' Edits the settings of one user-defined input, chosen by Realay_define_Num_In, within the shared
''' IndataConfig_SYDETIX array and the CN/US name string arrays. Load fills the combo boxes, then
''' runs Linguister and then ReadValue. That order matters because Linguister both sets the captions
''' and computes Input_Addr and Input_AddrNum, which ReadValue and WriteValue use to index the
''' arrays. WriteValue copies the controls back into the same slots, and OK calls it before closing.
''' When the form's Enabled state changes, the global ReadWriteFlag chooses a reload (1) or a save
''' (2) and is then cleared.
''' </summary>
Public Class Frm_InPut_User
    Dim Input_Addr As UInt32
    Dim Input_AddrNum As UInt32
    ''' <summary>
    ''' Base index into the string arrays; it is reset to 0 in Linguister and added to
    ''' Input_AddrNum.
    ''' </summary>
    Dim StrAddr_Input As Integer = 0   '输出字符串地址

    Private Sub Frm_InPut_User_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is cleared after every Enabled change, so the requested read or write runs only
        ' once, and any other flag value does nothing.
        ReadWriteFlag = 0  '去除读取标志方式
    End Sub

    Private Sub Frm_InPut_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Frm_InPut_User_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddComboItem(ComboBox1, Action_C, Action_E)
        AddComboItem(ComboBox4, GearBoxState_C, GearBoxState_E)
        '语言
        Linguister()
        '读取模块数据
        ReadValue()
    End Sub

    ''' <summary>
    ''' Besides the captions, this computes the record position used by ReadValue and WriteValue.
    ''' Each input takes 11 words, so input number 3 gives Input_AddrNum = 2 and Input_Addr =
    ''' Input_Addr_PY + 22. InitValue(1) = 0 selects Chinese, and any other value selects English.
    ''' </summary>
    Sub Linguister()
        StrAddr_Input = 0
        Input_AddrNum = Realay_define_Num_In - 1
        Input_Addr = Input_Addr_PY + Input_AddrNum * 11
        If InitValue(1) = 0 Then   '中文
            Me.Text = "自定义输入口设置"
            Me.GroupBox3.Text = "自定义输入口" & Realay_define_Num_In
            Me.Label3.Text = "有效动作"
            Me.Label2.Text = "齿轮箱状态"
            Me.EditConfig_1.CName = "延时"
            Me.EditConfig_2.CName = "转速范围上限"
            Me.EditConfig_3.CName = "转速范围下限"
            Me.CheckBox16.Text = "有效范围"
            Me.CheckBox1.Text = "1 待机"
            Me.CheckBox2.Text = "2 预热"
            Me.CheckBox3.Text = "3 燃油输出"
            Me.CheckBox4.Text = "4 起动"
            Me.CheckBox5.Text = "5 起动间隔"
            Me.CheckBox6.Text = "6 安全延时"
            Me.CheckBox7.Text = "7 开机怠速"
            Me.CheckBox8.Text = "8 高速暖机"
            Me.CheckBox9.Text = "9 准备带载"
            Me.CheckBox10.Text = "10 正常运行"
            Me.CheckBox11.Text = "11 高速散热"
            Me.CheckBox12.Text = "12 停机怠速"
            Me.CheckBox13.Text = "13 得电停机"
            Me.CheckBox14.Text = "14 等待停稳"
            Me.CheckBox15.Text = "15 停机失败"

            Me.Button1.Text = "确定"
            Me.Button2.Text = "取消"
        Else
            Me.Text = "Custom Input"
            Me.GroupBox3.Text = "Inputs " & Realay_define_Num_In
            Me.Label3.Text = "Active Action"
            Me.Label2.Text = "GearBox Status"
            Me.EditConfig_1.CName = "Delay"
            Me.EditConfig_2.CName = "Speed Upper Limit"
            Me.EditConfig_3.CName = "Speed Lower Limit"

            Me.CheckBox16.Text = "Custom Period"
            Me.CheckBox1.Text = "1 At Rest"
            Me.CheckBox2.Text = "2 Pre-heating"
            Me.CheckBox3.Text = "3 Fuel On"
            Me.CheckBox4.Text = "4 Cranking"
            Me.CheckBox5.Text = "5 Crank Rest"
            Me.CheckBox6.Text = "6 Safety Delay"
            Me.CheckBox7.Text = "7 Start Idle"
            Me.CheckBox8.Text = "8 Warming Up"
            Me.CheckBox9.Text = "9 Waiting For Load"
            Me.CheckBox10.Text = "10 Normal Running"
            Me.CheckBox11.Text = "11 Cooling Down"
            Me.CheckBox12.Text = "12 Stop Idle"
            Me.CheckBox13.Text = "13 ETS Hold"
            Me.CheckBox14.Text = "14 Wait For Stop"
            Me.CheckBox15.Text = "15 Failed To Stop"

            Me.Button1.Text = "OK"
            Me.Button2.Text = "Cancel"

        End If

    End Sub
    ''' <summary>
    ''' Within the 11-word record, offset 2 holds the period bit flags, 3 and 4 hold the upper and
    ''' lower speed limits, 5 the gearbox state, 8 the action index and 9 the delay. The two combo
    ''' boxes take the stored values directly as SelectedIndex, so an out-of-range value throws and
    ''' ends in the message below.
    ''' </summary>
    Private Sub ReadValue()
        Try
            '有效动作
            ComboBox1.SelectedIndex = IndataConfig_SYDETIX(Input_Addr + 8)
            '齿轮箱状态
            ComboBox4.SelectedIndex = IndataConfig_SYDETIX(Input_Addr + 5)
            '延时
            EditConfig_1.CValue = IndataConfig_SYDETIX(Input_Addr + 9)
            '转速上限
            EditConfig_2.CValue = IndataConfig_SYDETIX(Input_Addr + 3)
            '转速下限
            EditConfig_3.CValue = IndataConfig_SYDETIX(Input_Addr + 4)
            '查询条件bit15-bit0
            Dim ModeFlag As UInt16 = IndataConfig_SYDETIX(Input_Addr + 2)
            ' Shifting and taking Mod 2 isolates one bit as 0 or 1, which becomes False or True.
            ' For example, ModeFlag = &H0403 checks CheckBox16, CheckBox1 and CheckBox10.
            ' CheckBox16 is set first, so its handler, which may clear Panel2's boxes, runs before
            ' the remaining bits are applied.
            CheckBox16.Checked = (ModeFlag >> 0) Mod 2
            CheckBox1.Checked = (ModeFlag >> 1) Mod 2
            CheckBox2.Checked = (ModeFlag >> 2) Mod 2
            CheckBox3.Checked = (ModeFlag >> 3) Mod 2
            CheckBox4.Checked = (ModeFlag >> 4) Mod 2
            CheckBox5.Checked = (ModeFlag >> 5) Mod 2
            CheckBox6.Checked = (ModeFlag >> 6) Mod 2
            CheckBox7.Checked = (ModeFlag >> 7) Mod 2
            CheckBox8.Checked = (ModeFlag >> 8) Mod 2
            CheckBox9.Checked = (ModeFlag >> 9) Mod 2
            CheckBox10.Checked = (ModeFlag >> 10) Mod 2
            CheckBox11.Checked = (ModeFlag >> 11) Mod 2
            CheckBox12.Checked = (ModeFlag >> 12) Mod 2
            CheckBox13.Checked = (ModeFlag >> 13) Mod 2
            CheckBox14.Checked = (ModeFlag >> 14) Mod 2
            CheckBox15.Checked = (ModeFlag >> 15) Mod 2
            '用户可编辑字符串
            ComboBox2.Text = Config_string_define_CN(StrAddr_Input + Input_AddrNum)
            ComboBox3.Text = Config_string_define_US(StrAddr_Input + Input_AddrNum)
        Catch ex As Exception

            ' On failure, the controls set before the exception keep their new values and the rest
            ' keep their old ones.
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    Sub WriteValue()
        ' ModeFlag starts at zero and is built with the same bit numbering that ReadValue decodes,
        ' CheckBox16 at bit 0 through CheckBox15 at bit 15.
        Dim ModeFlag As UInt16
        Dim P_Cn As String = ""
        Dim P_US As String = ""
        Try
            '有效动作
            IndataConfig_SYDETIX(Input_Addr + 8) = ComboBox1.SelectedIndex
            '齿轮箱状态
            IndataConfig_SYDETIX(Input_Addr + 5) = ComboBox4.SelectedIndex
            '延时
            IndataConfig_SYDETIX(Input_Addr + 9) = EditConfig_1.CValue
            '转速上限
            IndataConfig_SYDETIX(Input_Addr + 3) = EditConfig_2.CValue
            '转速下限
            IndataConfig_SYDETIX(Input_Addr + 4) = EditConfig_3.CValue
            '查询条件bit15-bit0
            ModeFlag = BitSet(CheckBox16.Checked, ModeFlag, 0)
            ModeFlag = BitSet(CheckBox1.Checked, ModeFlag, 1)
            ModeFlag = BitSet(CheckBox2.Checked, ModeFlag, 2)
            ModeFlag = BitSet(CheckBox3.Checked, ModeFlag, 3)
            ModeFlag = BitSet(CheckBox4.Checked, ModeFlag, 4)
            ModeFlag = BitSet(CheckBox5.Checked, ModeFlag, 5)
            ModeFlag = BitSet(CheckBox6.Checked, ModeFlag, 6)
            ModeFlag = BitSet(CheckBox7.Checked, ModeFlag, 7)
            ModeFlag = BitSet(CheckBox8.Checked, ModeFlag, 8)
            ModeFlag = BitSet(CheckBox9.Checked, ModeFlag, 9)
            ModeFlag = BitSet(CheckBox10.Checked, ModeFlag, 10)
            ModeFlag = BitSet(CheckBox11.Checked, ModeFlag, 11)
            ModeFlag = BitSet(CheckBox12.Checked, ModeFlag, 12)
            ModeFlag = BitSet(CheckBox13.Checked, ModeFlag, 13)
            ModeFlag = BitSet(CheckBox14.Checked, ModeFlag, 14)
            ModeFlag = BitSet(CheckBox15.Checked, ModeFlag, 15)
            IndataConfig_SYDETIX(Input_Addr + 2) = ModeFlag

            '用户可编辑字符串
            P_Cn = ComboBox2.Text.Replace(" ", "")
            ComboBox2.Text = P_Cn
            P_US = Trim(ComboBox3.Text)
            ComboBox3.Text = P_US
            Config_string_define_CN(StrAddr_Input + Input_AddrNum) = P_Cn   '保存中文字符串
            Config_string_define_US(StrAddr_Input + Input_AddrNum) = P_US
        Catch ex As Exception
            ' An exception stops the remaining assignments, so the array fields written before it
            ' keep their new values.
            MsgBox(ex.ToString)  '写逻辑IO数据错误
        End Try

    End Sub

    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        '设置有效范围使能
        If Not CheckBox16.Checked Then
            ' Turning off the custom period disables the panel and unchecks every box in it, so
            ' those bits are written as 0 on the next save.
            Me.Panel2.Enabled = False
            For Each c As CheckBox In Panel2.Controls
                c.Checked = False
            Next
        Else
            Me.Panel2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without calling WriteValue, so edits made on the form are not copied into the arrays.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


    Private Sub ComboBox2_TextChanged(sender As Object, e As EventArgs) Handles ComboBox2.TextChanged
        ' Runs on every text change with a limit of 20, so pasted or typed names are checked as
        ' they are entered.
        ChkTxtMaxByte(ComboBox2, 20)


    End Sub

    Private Sub ComboBox3_TextChanged(sender As Object, e As EventArgs) Handles ComboBox3.TextChanged
        ChkTxtMaxByte(ComboBox3, 20)

    End Sub
End Class
