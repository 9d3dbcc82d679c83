''' <summary>
''' Edits one user-defined relay output's settings in the shared configuration tables held by
''' Define. Linguister picks the output from Define.Realay_define_Num_Out, sets the labels for the
''' chosen language and computes where that output's words and label strings live. ReadValue copies
''' those words and strings into the controls, and WriteValue copies the controls back into the
''' tables. Both are called on load, on OK, and when the form's Enabled state changes while
''' Define.ReadWriteFlag asks for a read or a write. Output_Addr and Output_Addr1 must be set by
''' Linguister before ReadValue or WriteValue runs.
''' </summary>
Public Class Frm_Out_Delay_User
    Dim Output_Addr As UInteger
    Dim Output_Addr1 As UInteger
    Dim StrAddr_Output As Integer = 0

    ''' <summary>
    ''' A ReadWriteFlag of 1 reloads the controls from the tables and 2 saves them. The flag is
    ''' reset to 0 afterwards, so later Enabled changes do nothing until another caller sets it
    ''' again.
    ''' </summary>
    Private Sub Frm_Out_Delay_User_EnabledChanged(sender As Object, e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Out_Delay_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' The order matters. The gearbox list must be filled before ReadValue sets its SelectedIndex,
    ''' and Linguister must set Output_Addr and Output_Addr1 before ReadValue reads through them.
    ''' </summary>
    Private Sub Frm_Out_Delay_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Common.AddComboItem(ComboBox4, ParaSet.GearBoxState_C, ParaSet.GearBoxState_E)
        Linguister()
        ReadValue()
    End Sub

    Sub Linguister()
        ' The label strings for outputs begin at entry 18 of the string tables. Entry 18 +
        ' Output_Addr1 belongs to the current output.
        StrAddr_Output = 18
        If Define.InitValue(1) = 0 Then
            Me.Text = "自定义输出口设置"
            ' The addresses are set only when the output number is below 20. Otherwise Output_Addr
            ' and Output_Addr1 keep their previous values, which are zero on first load.
            If Define.Realay_define_Num_Out < 20 Then
                Output_Addr1 = Define.Realay_define_Num_Out - 1
                ' Each output has a block of 10 words starting at word 872. For output 3,
                ' Output_Addr1 is 2, so the block starts at 872 + 20 = 892, and its strings sit at
                ' entry 18 + 2 = 20.
                Output_Addr = 512 + 360 + Output_Addr1 * 10
                Me.GroupBox3.Text = "自定义开关量输出口" & Define.Realay_define_Num_Out
                Me.Label2.Text = "齿轮箱状态"
                Me.EditConfig_2.CName = "转速范围上限"
                Me.EditConfig_3.CName = "转速范围下限"
                Me.EditConfig_1.CName = "延时输出时间"
                Me.EditConfig_4.CName = "输出时间"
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
            End If
        Else
            Me.Text = "Custom Output"
            ' The address calculation repeats the one in the Chinese branch, so both languages
            ' address the same block.
            If Define.Realay_define_Num_Out < 20 Then
                Output_Addr1 = Define.Realay_define_Num_Out - 1
                Output_Addr = 512 + 360 + Output_Addr1 * 10
                Me.GroupBox3.Text = "User Configured Outputs " & Define.Realay_define_Num_Out
                Me.Label2.Text = "Gear Box Status"
                Me.EditConfig_2.CName = "Speed Upper Limit"
                Me.EditConfig_3.CName = "Speed Lower Limit"
                Me.EditConfig_1.CName = "Delay Output Time"
                Me.EditConfig_4.CName = "Output Time"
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
        End If
    End Sub
   
    Private Sub ReadValue()
        Try
            Dim data As UInt16 = 0
            ' The stored word is used directly as an index into the gearbox state items added in
            ' Load.
            ComboBox4.SelectedIndex = Define.IndataConfig_SYDETIX(Output_Addr + 7)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(Output_Addr + 5)
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(Output_Addr + 6)
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(Output_Addr + 8)
            EditConfig_4.CValue = Define.IndataConfig_SYDETIX(Output_Addr + 9)
            ' Bit n of this word enables engine state n, for n from 1 to 15. Bit 0 is the
            ' valid-range switch (CheckBox16).
            data = Define.IndataConfig_SYDETIX(Output_Addr + 4)
            ' Each bit is extracted by shifting it down to position 0 and taking Mod 2. For
            ' example, data = 5 (binary 101) checks CheckBox16 and CheckBox2 and leaves CheckBox1
            ' cleared.
            Me.CheckBox16.Checked = CBool(data Mod 2)
            '--------- 读取开关量或继电器输出设置
            Me.CheckBox1.Checked = CBool((data >> 1) Mod 2)
            Me.CheckBox2.Checked = CBool((data >> 2) Mod 2)
            Me.CheckBox3.Checked = CBool((data >> 3) Mod 2)
            Me.CheckBox4.Checked = CBool((data >> 4) Mod 2)
            Me.CheckBox5.Checked = CBool((data >> 5) Mod 2)
            Me.CheckBox6.Checked = CBool((data >> 6) Mod 2)
            Me.CheckBox7.Checked = CBool((data >> 7) Mod 2)
            Me.CheckBox8.Checked = CBool((data >> 8) Mod 2)
            Me.CheckBox9.Checked = CBool((data >> 9) Mod 2)
            Me.CheckBox10.Checked = CBool((data >> 10) Mod 2)
            Me.CheckBox11.Checked = CBool((data >> 11) Mod 2)
            Me.CheckBox12.Checked = CBool((data >> 12) Mod 2)
            Me.CheckBox13.Checked = CBool((data >> 13) Mod 2)
            Me.CheckBox14.Checked = CBool((data >> 14) Mod 2)
            Me.CheckBox15.Checked = CBool((data >> 15) Mod 2)

            '----------- 读取自定义输出标签
            Me.ComboBox2.Text = Define.Config_string_define_CN(StrAddr_Output + Output_Addr1)
            Me.ComboBox3.Text = Define.Config_string_define_US(StrAddr_Output + Output_Addr1)
        Catch ex As Exception
            ' On any failure the user gets a read-error message. Controls assigned before the
            ' failing line keep their new values.
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
            Exit Sub
        End Try
    End Sub

    Sub WriteValue()
        Dim CN As String = ""
        Dim US As String = ""
        ' data starts at 0, so the mask is rebuilt entirely from CheckBox16 (bit 0) and
        ' CheckBox1 to CheckBox15.
        Dim data As UInt16
        Try

            ' Offsets 5 to 9 are written in the same layout ReadValue reads. Offset 4 is written
            ' last, once the bit mask is complete.
            Define.IndataConfig_SYDETIX(Output_Addr + 7) = ComboBox4.SelectedIndex
            Define.IndataConfig_SYDETIX(Output_Addr + 5) = EditConfig_2.CValue
            Define.IndataConfig_SYDETIX(Output_Addr + 6) = EditConfig_3.CValue
            Define.IndataConfig_SYDETIX(Output_Addr + 8) = EditConfig_1.CValue
            Define.IndataConfig_SYDETIX(Output_Addr + 9) = EditConfig_4.CValue

            ' Each call places one checkbox into its bit of the mask, in the order bit 0 for
            ' CheckBox16, then bits 1 to 15 for CheckBox1 to CheckBox15.
            data = Common.BitSet(Me.CheckBox16.Checked, data, 0)
            data = Common.BitSet(Me.CheckBox1.Checked, data, 1)
            data = Common.BitSet(Me.CheckBox2.Checked, data, 2)
            data = Common.BitSet(Me.CheckBox3.Checked, data, 3)
            data = Common.BitSet(Me.CheckBox4.Checked, data, 4)
            data = Common.BitSet(Me.CheckBox5.Checked, data, 5)
            data = Common.BitSet(Me.CheckBox6.Checked, data, 6)
            data = Common.BitSet(Me.CheckBox7.Checked, data, 7)
            data = Common.BitSet(Me.CheckBox8.Checked, data, 8)
            data = Common.BitSet(Me.CheckBox9.Checked, data, 9)
            data = Common.BitSet(Me.CheckBox10.Checked, data, 10)
            data = Common.BitSet(Me.CheckBox11.Checked, data, 11)
            data = Common.BitSet(Me.CheckBox12.Checked, data, 12)
            data = Common.BitSet(Me.CheckBox13.Checked, data, 13)
            data = Common.BitSet(Me.CheckBox14.Checked, data, 14)
            data = Common.BitSet(Me.CheckBox15.Checked, data, 15)
            Define.IndataConfig_SYDETIX(Output_Addr + 4) = data

            ' The Chinese label loses every space, while the English label is only trimmed at its
            ' ends. Writing the results back into the combo boxes shows the user exactly what was
            ' stored.
            CN = Me.ComboBox2.Text.Replace(" ", "")
            ComboBox2.Text = CN
            US = Trim(Me.ComboBox3.Text)
            ComboBox3.Text = US
            Define.Config_string_define_CN(StrAddr_Output + Output_Addr1) = CN
            Define.Config_string_define_US(StrAddr_Output + Output_Addr1) = US

        Catch ex As Exception
            ' Unlike ReadValue, a write failure shows the full exception text. Entries written
            ' before the failure stay changed.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' OK saves before closing. Cancel closes without writing, and FormClosed does nothing
        ' more, so any unsaved edits are lost.
        WriteValue()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ComboBox2_TextChanged(sender As Object, e As System.EventArgs) Handles ComboBox2.TextChanged
        ' Common.ChkTxtMaxByte is called with a limit of 20 each time the Chinese label changes.
        Common.ChkTxtMaxByte(ComboBox2, 20)
    End Sub

    Private Sub ComboBox3_TextChanged(sender As Object, e As System.EventArgs) Handles ComboBox3.TextChanged
        ' The English label gets the same limit of 20 through the same check.
        Common.ChkTxtMaxByte(ComboBox3, 20)
    End Sub
End Class
