Public Class Frm_PLC_Function_User
    Dim Input_Addr As UInteger
    Dim Input_AddrNum As UInteger
    Dim StrAddr_Input As Integer = 0
    Private Sub Frm_PLC_Function_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo items must be filled before ReadValue, because setting SelectedIndex to a
        ' stored value only works when that many items exist.
        Common.AddComboItem(Me.ComboBox1, ParaSet.Action_C, ParaSet.Action_E)  '有效动作
        Common.AddComboItem(Me.ComboBox4, ParaSet.GearBoxState_C, ParaSet.GearBoxState_E)  '齿轮箱状态
        ' Linguister must run before ReadValue, because it also sets Input_AddrNum, which picks
        ' the record that ReadValue reads.
        Linguister() '语言设置
        Me.ReadValue() '数据刷新
    End Sub
    ''' <summary>
    ''' Sets the record index and the group caption first, then chooses the Chinese texts when
    ''' Define.InitValue(1) is 0 and the English texts for any other value.
    ''' </summary>
    Sub Linguister() '语言设置
        StrAddr_Input = 183
        ' Records are numbered from zero, so relay number N uses record N - 1. For example, relay
        ' 3 gives index 2, and its record starts at byte 2 * 22 = 44.
        Input_AddrNum = Define.Realay_define_Num_In - 1
        Me.GroupBox3.Text = Define.Realay_define_Num_In

        If Define.InitValue(1) = 0 Then   '语言汉语
            Me.Text = "自定义设置"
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
            Me.Text = "Custom"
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
    ''' Each field is a 16-bit value stored low byte first at a fixed offset inside a 22-byte
    ''' record, and is rebuilt as low + high * 256. For example, with index 2 the action field is
    ''' read from bytes 60 and 61.
    ''' </summary>
    Private Sub ReadValue()
        Try

            ' An index that is not in the combo list makes this assignment throw. The Catch then
            ' skips every field that follows, so the rest of the form keeps its designer defaults.
            Me.ComboBox1.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 16) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 16 + 1) * 256
            Me.ComboBox4.SelectedIndex = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 10) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 10 + 1) * 256
            Me.EditConfig_1.CValue = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 18) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 18 + 1) * 256

            Me.EditConfig_2.CValue = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 6) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 6 + 1) * 256
            Me.EditConfig_3.CValue = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 8) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 8 + 1) * 256

            ' Offset 4 holds the engine-state mask. Bits 1 to 15 match CheckBox1 to CheckBox15,
            ' and bit 0 is the valid-range switch CheckBox16. It is loaded first, because
            ' clearing it unchecks every state box.
            Dim ActionWord As UShort = Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 4) + _
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 4 + 1) * 256

            ' Shifting right by n and taking Mod 2 leaves 0 or 1, which becomes False or True. For
            ' example, ActionWord 1025 (0x0401) checks CheckBox16 and CheckBox10 and clears all
            ' the others.
            Me.CheckBox16.Checked = ActionWord Mod 2
            Me.CheckBox1.Checked = (ActionWord >> 1) Mod 2
            Me.CheckBox2.Checked = (ActionWord >> 2) Mod 2
            Me.CheckBox3.Checked = (ActionWord >> 3) Mod 2
            Me.CheckBox4.Checked = (ActionWord >> 4) Mod 2
            Me.CheckBox5.Checked = (ActionWord >> 5) Mod 2
            Me.CheckBox6.Checked = (ActionWord >> 6) Mod 2
            Me.CheckBox7.Checked = (ActionWord >> 7) Mod 2
            Me.CheckBox8.Checked = (ActionWord >> 8) Mod 2
            Me.CheckBox9.Checked = (ActionWord >> 9) Mod 2
            Me.CheckBox10.Checked = (ActionWord >> 10) Mod 2
            Me.CheckBox11.Checked = (ActionWord >> 11) Mod 2
            Me.CheckBox12.Checked = (ActionWord >> 12) Mod 2
            Me.CheckBox13.Checked = (ActionWord >> 13) Mod 2
            Me.CheckBox14.Checked = (ActionWord >> 14) Mod 2
            Me.CheckBox15.Checked = (ActionWord >> 15) Mod 2
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the fields back at the same offsets and byte order that ReadValue uses. It only
    ''' writes into Mod_PLCReadWrite.PLC_Function_Data, so any transfer to the device happens
    ''' elsewhere.
    ''' </summary>
    Sub WriteValue()
        Dim F_Value As UShort
        Dim str As String = ""
        Dim str1 As String = ""
        Try
            ' SelectedIndex is -1 when nothing is chosen. In that case the stored bytes are left
            ' unchanged instead of being overwritten with -1.
            If Me.ComboBox1.SelectedIndex >= 0 Then
                Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 16) = Me.ComboBox1.SelectedIndex And 255
                Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 16 + 1) = Me.ComboBox1.SelectedIndex >> 8
            End If

            If Me.ComboBox4.SelectedIndex >= 0 Then
                Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 10) = Me.ComboBox4.SelectedIndex And 255
                Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 10 + 1) = Me.ComboBox4.SelectedIndex >> 8
            End If

            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 18) = Me.EditConfig_1.CValue And 255
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 18 + 1) = Me.EditConfig_1.CValue >> 8

            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 6) = Me.EditConfig_2.CValue And 255
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 6 + 1) = Me.EditConfig_2.CValue >> 8

            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 8) = Me.EditConfig_3.CValue And 255
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 8 + 1) = Me.EditConfig_3.CValue >> 8


            ' F_Value starts at 0 as a UShort, and each box is passed to Common.BitSet with the
            ' same bit position that ReadValue decodes. If CheckBox16 is off, boxes 1 to 15 were
            ' already cleared by its handler, so only zeros can reach bits 1 to 15.
            F_Value = Common.BitSet(Me.CheckBox16.Checked, F_Value, 0)
            F_Value = Common.BitSet(Me.CheckBox1.Checked, F_Value, 1)
            F_Value = Common.BitSet(Me.CheckBox2.Checked, F_Value, 2)
            F_Value = Common.BitSet(Me.CheckBox3.Checked, F_Value, 3)
            F_Value = Common.BitSet(Me.CheckBox4.Checked, F_Value, 4)
            F_Value = Common.BitSet(Me.CheckBox5.Checked, F_Value, 5)
            F_Value = Common.BitSet(Me.CheckBox6.Checked, F_Value, 6)
            F_Value = Common.BitSet(Me.CheckBox7.Checked, F_Value, 7)
            F_Value = Common.BitSet(Me.CheckBox8.Checked, F_Value, 8)
            F_Value = Common.BitSet(Me.CheckBox9.Checked, F_Value, 9)
            F_Value = Common.BitSet(Me.CheckBox10.Checked, F_Value, 10)
            F_Value = Common.BitSet(Me.CheckBox11.Checked, F_Value, 11)
            F_Value = Common.BitSet(Me.CheckBox12.Checked, F_Value, 12)
            F_Value = Common.BitSet(Me.CheckBox13.Checked, F_Value, 13)
            F_Value = Common.BitSet(Me.CheckBox14.Checked, F_Value, 14)
            F_Value = Common.BitSet(Me.CheckBox15.Checked, F_Value, 15)

            ' The mask is split low byte first. For example, 1025 is stored as 1 at offset 4 and 4
            ' at offset 5.
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 4) = F_Value And 255
            Mod_PLCReadWrite.PLC_Function_Data(Input_AddrNum * 22UI + 4 + 1) = F_Value >> 8
        Catch ex As Exception
            ' Unlike ReadValue, a write failure shows the full exception text, and any fields
            ' written before the failure stay written.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turning the range switch off greys out Panel2 and unchecks every state box in it. This runs
    ''' on any change of CheckBox16, including the change made by ReadValue.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If Me.CheckBox16.Checked = False Then
            Me.Panel2.Enabled = False
            ' Each control in Panel2 is treated as a CheckBox.
            For Each C As CheckBox In Panel2.Controls
                C.Checked = False
            Next
        Else
            Me.Panel2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' OK stores the form values and then closes, so the data is updated before the form goes
        ' away.
        Me.WriteValue()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Cancel closes without calling WriteValue, so PLC_Function_Data keeps the values it had
        ' when the form was opened.
        Me.Close()
    End Sub
End Class
