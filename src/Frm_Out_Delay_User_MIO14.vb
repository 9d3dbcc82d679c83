''' <summary>
''' Edits one user-configured output's settings, which live in the shared arrays on Define.
''' Linguister picks the output from Define.Realay_define_Num_Out, sets Output_Addr and
''' Output_Addr1, and labels the controls in Chinese or English. ReadValue then copies the stored
''' words and the two name strings into the controls, and WriteValue copies them back. Load runs the
''' combo fill, Linguister and ReadValue in that order, so the addresses are set before the first
''' read. Outside code can also force a read or a write by setting Define.ReadWriteFlag to 1 or 2
''' and then changing Enabled.
''' </summary>
Public Class Frm_Out_Delay_User_MIO14
    ''' <summary>
    ''' Base index of this output's block in IndataConfig_SYDETIX. ReadValue and WriteValue use
    ''' offsets 4 to 9 from it. It stays 0 when Realay_define_Num_Out is 20 or more.
    ''' </summary>
    Dim Output_Addr As UInteger
    ''' <summary>
    ''' Zero-based output number. It also offsets the output's name in both string tables.
    ''' </summary>
    Dim Output_Addr1 As UInteger
    ''' <summary>
    ''' First name slot for outputs in Config_string_define_CN and _US. With 177, output 3
    ''' (Output_Addr1 = 2) uses slot 179.
    ''' </summary>
    Dim StrAddr_Output As Integer = 0

    Private Sub Frm_Out_Delay_User_MIO14_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' Runs on every Enabled change, both on and off. Flag 1 reloads the controls, flag 2
        ' stores them, and any other value does nothing. The flag is reset so the next change does
        ' not repeat the action.
        If (Define.ReadWriteFlag = 1) Then
            ReadValue()
        ElseIf (Define.ReadWriteFlag = 2) Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Out_Delay_User_MIO14_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub


    Private Sub Frm_Out_Delay_User_MIO14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before ReadValue, because ReadValue sets SelectedIndex from a
        ' stored word.
        Call Common.AddComboItem(ComboBox4, SYDETIX.ParaSet.GearBoxState_C, SYDETIX.ParaSet.GearBoxState_E)
        Call Linguister()
        Call ReadValue()
    End Sub


    Sub Linguister()

        ' Set before the language branch, so both languages use the same name slots.
        StrAddr_Output = 177


        ' InitValue(1) = 0 selects the Chinese texts. Any other value selects English.
        If Define.InitValue(1) = 0 Then    '中文环境
            Me.Text = "自定义输出口设置"
            If Define.Realay_define_Num_Out < 20 Then
                Output_Addr1 = Define.Realay_define_Num_Out - 1
                ' Each MIO14 output owns a block of 10 config words starting at 7277, numbered from
                ' 1. Output 3 gives Output_Addr1 = 2 and a block at 7297, with fields at offsets 4
                ' to 9. Addresses are set only for output numbers below 20.
                Output_Addr = 7277 + Output_Addr1 * 10
                GroupBox3.Text = "自定义输出口" & Define.Realay_define_Num_Out
                Label2.Text = "齿轮箱状态"
                EditConfig_2.CName = "转速范围上限"
                EditConfig_3.CName = "转速范围下限"
                EditConfig_1.CName = "延时输出时间"
                EditConfig_4.CName = "输出时间"
                CheckBox16.Text = "有效范围"
                CheckBox1.Text = "1 待机"
                CheckBox2.Text = "2 预热"
                CheckBox3.Text = "3 燃油输出"
                CheckBox4.Text = "4 起动"
                CheckBox5.Text = "5 起动间隔"
                CheckBox6.Text = "6 安全延时"
                CheckBox7.Text = "7 开机怠速"
                CheckBox8.Text = "8 高速暖机"
                CheckBox9.Text = "9 准备带载"
                CheckBox10.Text = "10 正常运行"
                CheckBox11.Text = "11 高速散热"
                CheckBox12.Text = "12 停机怠速"
                CheckBox13.Text = "13 得电停机"
                CheckBox14.Text = "14 等待停稳"
                CheckBox15.Text = "15 停机失败"

                Button1.Text = "确定"
                Button2.Text = "取消"
            End If

        Else                       '英文环境
            Me.Text = "Custom Output"

            ' Same bound and formula as the Chinese branch, so the language never moves the block.
            If Define.Realay_define_Num_Out < 20 Then
                Output_Addr1 = Define.Realay_define_Num_Out - 1
                Output_Addr = 7277 + Output_Addr1 * 10
                GroupBox3.Text = "User Configured Outputs " & Define.Realay_define_Num_Out
                Label2.Text = "Gear Box Status"
                EditConfig_2.CName = "Speed Upper Limit"
                EditConfig_3.CName = "Speed Lower Limit"
                EditConfig_1.CName = "Delay Output Time"
                EditConfig_4.CName = "Output Time"
                CheckBox16.Text = "Custom Period"
                CheckBox1.Text = "1 At Rest"
                CheckBox2.Text = "2 Pre-heating"
                CheckBox3.Text = "3 Fuel On"
                CheckBox4.Text = "4 Cranking"
                CheckBox5.Text = "5 Crank Rest"
                CheckBox6.Text = "6 Safety Delay"
                CheckBox7.Text = "7 Start Idle"
                CheckBox8.Text = "8 Warming Up"
                CheckBox9.Text = "9 Waiting For Load"
                CheckBox10.Text = "10 Normal Running"
                CheckBox11.Text = "11 Cooling Down"
                CheckBox12.Text = "12 Stop Idle"
                CheckBox13.Text = "13 ETS Hold"
                CheckBox14.Text = "14 Wait For Stop"
                CheckBox15.Text = "15 Failed To Stop"

                Button1.Text = "OK"
                Button2.Text = "Cancel"
            End If
        End If

    End Sub

    Private Sub ReadValue()
        Dim addr As UInteger
        Dim tmpval As UInt16

        Try
            ' Offsets by the labels they feed: 5 speed upper limit, 6 speed lower limit, 7 gear
            ' box state, 8 delay output time, 9 output time, and 4 the state bitmask.
            addr = Output_Addr

            ' The stored word is used directly as the combo index. A value outside the item range
            ' throws, and the Catch then skips all later fields.
            ComboBox4.SelectedIndex = Define.IndataConfig_SYDETIX(addr + 7)
            EditConfig_2.CValue = Define.IndataConfig_SYDETIX(addr + 5)
            EditConfig_3.CValue = Define.IndataConfig_SYDETIX(addr + 6)
            EditConfig_1.CValue = Define.IndataConfig_SYDETIX(addr + 8)
            EditConfig_4.CValue = Define.IndataConfig_SYDETIX(addr + 9)

            ' A 16-bit mask. Bit 0 drives CheckBox16, and bits 1 to 15 drive CheckBox1 to
            ' CheckBox15. For example, 0x0403 sets bits 0, 1 and 10, which checks CheckBox16,
            ' CheckBox1 and CheckBox10.
            tmpval = Define.IndataConfig_SYDETIX(addr + 4)

            ' (x >> n) Mod 2 isolates bit n.
            If (tmpval >> 0) Mod 2 = 1 Then
                ' CheckBox16 is loaded first, so its handler (which may clear the boxes in Panel2)
                ' runs before bits 1 to 15 are applied. The later lines decide the final state.
                CheckBox16.Checked = True
            Else
                CheckBox16.Checked = False
            End If

            If (tmpval >> 1) Mod 2 = 1 Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If

            If (tmpval >> 2) Mod 2 = 1 Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If

            If (tmpval >> 3) Mod 2 = 1 Then
                CheckBox3.Checked = True
            Else
                CheckBox3.Checked = False
            End If

            If (tmpval >> 4) Mod 2 = 1 Then
                CheckBox4.Checked = True
            Else
                CheckBox4.Checked = False
            End If

            If (tmpval >> 5) Mod 2 = 1 Then
                CheckBox5.Checked = True
            Else
                CheckBox5.Checked = False
            End If

            If (tmpval >> 6) Mod 2 = 1 Then
                CheckBox6.Checked = True
            Else
                CheckBox6.Checked = False
            End If

            If (tmpval >> 7) Mod 2 = 1 Then
                CheckBox7.Checked = True
            Else
                CheckBox7.Checked = False
            End If

            If (tmpval >> 8) Mod 2 = 1 Then
                CheckBox8.Checked = True
            Else
                CheckBox8.Checked = False
            End If

            If (tmpval >> 9) Mod 2 = 1 Then
                CheckBox9.Checked = True
            Else
                CheckBox9.Checked = False
            End If

            If (tmpval >> 10) Mod 2 = 1 Then
                CheckBox10.Checked = True
            Else
                CheckBox10.Checked = False
            End If

            If (tmpval >> 11) Mod 2 = 1 Then
                CheckBox11.Checked = True
            Else
                CheckBox11.Checked = False
            End If

            If (tmpval >> 12) Mod 2 = 1 Then
                CheckBox12.Checked = True
            Else
                CheckBox12.Checked = False
            End If

            If (tmpval >> 13) Mod 2 = 1 Then
                CheckBox13.Checked = True
            Else
                CheckBox13.Checked = False
            End If

            If (tmpval >> 14) Mod 2 = 1 Then
                CheckBox14.Checked = True
            Else
                CheckBox14.Checked = False
            End If

            If (tmpval >> 15) Mod 2 = 1 Then
                CheckBox15.Checked = True
            Else
                CheckBox15.Checked = False
            End If

            ' One name per output, at the same slot in the Chinese and English tables.
            ComboBox2.Text = Define.Config_string_define_CN(StrAddr_Output + Output_Addr1)
            ComboBox3.Text = Define.Config_string_define_US(StrAddr_Output + Output_Addr1)

        Catch ex As Exception
            ' The message starts with the form's current title, which is localized.
            MsgBox(Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Public Sub WriteValue()
        Dim addr As UInteger
        Dim tmpval As UInt16
        Dim RoadDataCN As String = ""
        Dim RoadDataUS As String = ""

        Try
            addr = Output_Addr

            ' Writes to the same offsets ReadValue reads, so a read followed by a write
            ' round-trips.
            Define.IndataConfig_SYDETIX(addr + 7) = ComboBox4.SelectedIndex
            Define.IndataConfig_SYDETIX(addr + 5) = EditConfig_2.CValue
            Define.IndataConfig_SYDETIX(addr + 6) = EditConfig_3.CValue
            Define.IndataConfig_SYDETIX(addr + 8) = EditConfig_1.CValue
            Define.IndataConfig_SYDETIX(addr + 9) = EditConfig_4.CValue

            ' tmpval starts at 0, so the mask is rebuilt only from the boxes. It uses the same bit
            ' order that ReadValue decodes.
            tmpval = Common.BitSet(CheckBox16.Checked, tmpval, 0)
            tmpval = Common.BitSet(CheckBox1.Checked, tmpval, 1)
            tmpval = Common.BitSet(CheckBox2.Checked, tmpval, 2)
            tmpval = Common.BitSet(CheckBox3.Checked, tmpval, 3)
            tmpval = Common.BitSet(CheckBox4.Checked, tmpval, 4)
            tmpval = Common.BitSet(CheckBox5.Checked, tmpval, 5)
            tmpval = Common.BitSet(CheckBox6.Checked, tmpval, 6)
            tmpval = Common.BitSet(CheckBox7.Checked, tmpval, 7)
            tmpval = Common.BitSet(CheckBox8.Checked, tmpval, 8)
            tmpval = Common.BitSet(CheckBox9.Checked, tmpval, 9)
            tmpval = Common.BitSet(CheckBox10.Checked, tmpval, 10)
            tmpval = Common.BitSet(CheckBox11.Checked, tmpval, 11)
            tmpval = Common.BitSet(CheckBox12.Checked, tmpval, 12)
            tmpval = Common.BitSet(CheckBox13.Checked, tmpval, 13)
            tmpval = Common.BitSet(CheckBox14.Checked, tmpval, 14)
            tmpval = Common.BitSet(CheckBox15.Checked, tmpval, 15)
            Define.IndataConfig_SYDETIX(addr + 4) = tmpval

            ' All spaces are removed from the Chinese name, but the English name is only trimmed
            ' at its ends, so " Fan  Out " is stored as "Fan  Out". Both are written back to the
            ' combos so the screen matches what is stored.
            RoadDataCN = ComboBox2.Text.Replace(" ", "")
            ComboBox2.Text = RoadDataCN
            RoadDataUS = Trim(ComboBox3.Text)
            ComboBox3.Text = RoadDataUS
            Define.Config_string_define_CN(StrAddr_Output + Output_Addr1) = RoadDataCN
            Define.Config_string_define_US(StrAddr_Output + Output_Addr1) = RoadDataUS
        Catch ex As Exception
            ' A write error shows the full exception text, unlike the fixed message in ReadValue.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        Dim item As CheckBox
        ' Unchecking the period box disables Panel2 and unchecks every control in it. Checking it
        ' again only re-enables the panel and restores no boxes.
        If CheckBox16.Checked = False Then
            Panel2.Enabled = False
            For Each item In Panel2.Controls
                item.Checked = False
            Next
        Else
            Panel2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The form closes even if WriteValue hits an error, after its message box.
        Call WriteValue()
        Call Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Leaves the arrays untouched, so any edits made in the form are discarded.
        Call Close()
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' Applies Common.ChkTxtMaxByte with a limit of 20 on every edit of the Chinese name.
        Call Common.ChkTxtMaxByte(ComboBox2, 20)
    End Sub

    Private Sub ComboBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
        ' Same limit of 20 for the English name.
        Call Common.ChkTxtMaxByte(ComboBox3, 20)
    End Sub

End Class
