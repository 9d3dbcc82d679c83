''' <summary>
''' Edits one custom input's settings, which live in the shared word array
''' Define.IndataConfig_SYDETIX and in the Chinese and English name tables. Linguister works out the
''' input's word block and its name index from Define values, so it must run before ReadValue or
''' WriteValue, which both use those fields. Load fills the combo boxes, runs Linguister and then
''' ReadValue. OK writes and closes, and Cancel only closes. A change of Enabled also reads or
''' writes, as Define.ReadWriteFlag asks.
''' </summary>
Public Class Frm_InPut_DIN16_User
    Dim Input_Addr As UInt32    '当前配置的Input_Addr地址
    Dim Input_AddrNum As UInt32 '当前配置的序号Input1----Input8
    ''' <summary>
    ''' Base index into the name tables; it stays 0 unless Define.Input_Frm_Num is 1 or 17.
    ''' </summary>
    Dim StrAddr_Input As Integer = 0

    ''' <summary>
    ''' Flag 1 reloads the controls, flag 2 saves them, and any other value does nothing.
    ''' </summary>
    Private Sub Frm_InPut_DIN16_User_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is cleared after every Enabled change, so each request is served once.
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_InPut_DIN16_User_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

		Private Sub Frm_InPut_DIN16_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
			'动作的下拉框
			Common.AddComboItem(Me.ComboBox1, ParaSet.Action_C, ParaSet.Action_E)
			' Both combos are filled before ReadValue runs, so the stored indexes it assigns have
			' items to select.
			Common.AddComboItem(Me.ComboBox4, ParaSet.GearBoxState_C, ParaSet.GearBoxState_E)
			'语言文本切换
			Linguister()
			'读取配置数据
			ReadValue()
		End Sub
		Public Sub Linguister()
			' Sets the name-table base. For example, form 17 with input 3 gives name index 58 + 2
			' = 60.
			If Define.Input_Frm_Num = 1 Then
				StrAddr_Input = 42
			ElseIf Define.Input_Frm_Num = 17 Then
				StrAddr_Input = 58
			End If
			Input_AddrNum = Define.Realay_define_Num_In - 1
			' Each input occupies 11 words in IndataConfig_SYDETIX, and this form uses offsets 2,
			' 3, 4, 5, 8 and 9. For example, input 3 gives Input_AddrNum 2, so its block starts at
			' Input_Addr_PY + 22.
			Input_Addr = Define.Input_Addr_PY + (Input_AddrNum * 11) '首先获取数据地址

			' 0 selects Chinese captions; any other value selects English.
			If Define.InitValue(1) = 0 Then
				'中文
				Me.Text = "自定义输入口设置"
				Me.GroupBox3.Text = "自定义输入口" & Define.Realay_define_Num_In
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
				'英文
				Me.Text = "Custom Input"
				Me.GroupBox3.Text = "Inputs " & Define.Realay_define_Num_In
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

		Private Sub ReadValue()
			Dim InData As UShort
			Try
				' If a stored word is out of range for SelectedIndex, this throws and the Catch
				' shows a read error. Controls set before that point keep their new values.
				Me.ComboBox1.SelectedIndex = Define.IndataConfig_SYDETIX(Input_Addr + 8)	'动作
                Me.ComboBox4.SelectedIndex = Define.IndataConfig_SYDETIX(Input_Addr + 5)    '齿轮箱状态
				Me.EditConfig_1.CValue = Define.IndataConfig_SYDETIX(Input_Addr + 9)	'延时
				Me.EditConfig_2.CValue = Define.IndataConfig_SYDETIX(Input_Addr + 3)    '转速上限
				Me.EditConfig_3.CValue = Define.IndataConfig_SYDETIX(Input_Addr + 4)    '转速下限
				InData = Define.IndataConfig_SYDETIX(Input_Addr + 2)
				' Bit 0 of the word at offset 2 is the range switch, and bits 1 to 15 match states
				' 1 to 15. For example, InData = 5 (binary 101) checks CheckBox16 and CheckBox2.
				Me.CheckBox16.Checked = 0 <> (InData >> 0) Mod 2         '16 有效范围
				Me.CheckBox1.Checked = 0 <> (InData >> 1) Mod 2          '1 待机
				Me.CheckBox2.Checked = 0 <> (InData >> 2) Mod 2          '2 预热
				Me.CheckBox3.Checked = 0 <> (InData >> 3) Mod 2          '3 燃油输出
				Me.CheckBox4.Checked = 0 <> (InData >> 4) Mod 2          '4 起动
				Me.CheckBox5.Checked = 0 <> (InData >> 5) Mod 2          '5 起动间隔
				Me.CheckBox6.Checked = 0 <> (InData >> 6) Mod 2          '6 安全延时
				Me.CheckBox7.Checked = 0 <> (InData >> 7) Mod 2          '7 开机怠速
				Me.CheckBox8.Checked = 0 <> (InData >> 8) Mod 2          '8 高速暖机
				Me.CheckBox9.Checked = 0 <> (InData >> 9) Mod 2          '9 准备带载
				Me.CheckBox10.Checked = 0 <> (InData >> 10) Mod 2        '10 正常运行
				Me.CheckBox11.Checked = 0 <> (InData >> 11) Mod 2        '11 高速散热
				Me.CheckBox12.Checked = 0 <> (InData >> 12) Mod 2        '12 停机怠速
				Me.CheckBox13.Checked = 0 <> (InData >> 13) Mod 2        '13 得电停机
				Me.CheckBox14.Checked = 0 <> (InData >> 14) Mod 2        '14 等待停稳
				Me.CheckBox15.Checked = 0 <> (InData >> 15) Mod 2        '15 停机失败
				' Both names use the same index, StrAddr_Input + Input_AddrNum.
				Me.ComboBox2.Text = Define.Config_string_define_CN(StrAddr_Input + Input_AddrNum)   '自定义文字描述
				Me.ComboBox3.Text = Define.Config_string_define_US(StrAddr_Input + Input_AddrNum)   '英文名称描述

			Catch ex As Exception
				MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
			End Try
		End Sub


		Public Sub WriteValue()
			Dim DI As UShort
			Dim NewString As String = ""
			Dim NewString_EN As String = ""
			Try
				Define.IndataConfig_SYDETIX(Input_Addr + 8) = Me.ComboBox1.SelectedIndex    '动作
                Define.IndataConfig_SYDETIX(Input_Addr + 5) = Me.ComboBox4.SelectedIndex    '齿轮箱状态
				Define.IndataConfig_SYDETIX(Input_Addr + 9) = Me.EditConfig_1.CValue        '延时
				Define.IndataConfig_SYDETIX(Input_Addr + 3) = Me.EditConfig_2.CValue        '转速上限
				Define.IndataConfig_SYDETIX(Input_Addr + 4) = Me.EditConfig_3.CValue        '转速下限
				' DI starts at 0 and the finished word replaces the stored one, so every bit comes
				' from its checkbox and none is kept from before.
				DI = Common.BitSet(Me.CheckBox16.Checked, DI, 0)   '16 有效范围
				DI = Common.BitSet(Me.CheckBox1.Checked, DI, 1)    '1 待机
				DI = Common.BitSet(Me.CheckBox2.Checked, DI, 2)    '2 预热
				DI = Common.BitSet(Me.CheckBox3.Checked, DI, 3)    '3 燃油输出
				DI = Common.BitSet(Me.CheckBox4.Checked, DI, 4)    '4 起动
				DI = Common.BitSet(Me.CheckBox5.Checked, DI, 5)    '5 起动间隔
				DI = Common.BitSet(Me.CheckBox6.Checked, DI, 6)    '6 安全延时
				DI = Common.BitSet(Me.CheckBox7.Checked, DI, 7)    '7 开机怠速
				DI = Common.BitSet(Me.CheckBox8.Checked, DI, 8)    '8 高速暖机
				DI = Common.BitSet(Me.CheckBox9.Checked, DI, 9)    '9 准备带载
				DI = Common.BitSet(Me.CheckBox10.Checked, DI, 10)  '10 正常运行
				DI = Common.BitSet(Me.CheckBox11.Checked, DI, 11)  '11 高速散热
				DI = Common.BitSet(Me.CheckBox12.Checked, DI, 12)  '12 停机怠速
				DI = Common.BitSet(Me.CheckBox13.Checked, DI, 13)  '13 得电停机
				DI = Common.BitSet(Me.CheckBox14.Checked, DI, 14)  '14 等待停稳
				DI = Common.BitSet(Me.CheckBox15.Checked, DI, 15)  '15 停机失败
				Define.IndataConfig_SYDETIX(Input_Addr + 2) = DI

				' The Chinese name loses every space, while the English name is only trimmed at
				' its ends. Both cleaned texts go back into the combos, so the form shows what is
				' stored.
				NewString = Me.ComboBox2.Text.Replace(" ", "") '有空格
				Me.ComboBox2.Text = NewString       '中间没有空格
				NewString_EN = Trim(Me.ComboBox3.Text)
				Me.ComboBox3.Text = NewString_EN
				Define.Config_string_define_CN(StrAddr_Input + Input_AddrNum) = NewString
				Define.Config_string_define_US(StrAddr_Input + Input_AddrNum) = NewString_EN
			Catch ex As Exception
				' Unlike ReadValue, this shows the full exception text. Words written before the
				' failure stay changed.
				MsgBox(ex.ToString)
			End Try
		End Sub
		''' <summary>
		''' Unchecking the range disables Panel2 and unchecks everything in it; the loop casts each
		''' control in Panel2 to CheckBox.
		''' </summary>
		Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
		If Me.CheckBox16.Checked = False Then
			Me.Panel2.Enabled = False
            For Each ch As CheckBox In Me.Panel2.Controls
                ch.Checked = False
            Next
		Else
			Me.Panel2.Enabled = True
		End If
	End Sub

	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
		' Values are saved before the form closes, so OK keeps the edits.
		Me.WriteValue()
		Me.Close()
	End Sub

	Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
		' Closes without writing, so the Define arrays keep their last saved values.
		Me.Close()
	End Sub

	Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
			' Both name boxes pass the same limit of 20 to Common.ChkTxtMaxByte on every text
			' change.
			Common.ChkTxtMaxByte(Me.ComboBox2, 20)
	End Sub
	Private Sub ComboBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
			Common.ChkTxtMaxByte(Me.ComboBox3, 20)
	End Sub
End Class
