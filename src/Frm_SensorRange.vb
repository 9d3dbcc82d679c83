' Shows one 16-bit configuration word, stored at offset 5 from Define.Sensor_Addr in
' Define.IndataConfig_SYDETIX, as sixteen check boxes, and can store the boxes back into it. Load
' sets the captions and then reads the word. Bit 0 drives CheckBox16, the master box, and bits 1
' to 15 drive CheckBox1 to CheckBox15. Other code can start a read or a write by setting
' Define.ReadWriteFlag and changing Enabled. OK stores the boxes before closing, and Cancel closes
' without storing.
Imports SYDETIX.ParaSet
Public Class Frm_SensorRange
    Private Sub Frm_SensorRange_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' EnabledChanged fires on both enabling and disabling, so the first change after the flag
        ' is set does the work. Flag 1 reads and flag 2 writes; any other value does nothing.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If

        ' The flag is cleared so that a later Enabled change does not repeat the read or write.
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_SensorRange_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub Frm_SensorRange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Public Sub Linguister()
        ' A value of 0 in InitValue(1) selects Chinese captions, and any other value selects
        ' English.
        If Define.InitValue(1) = 0 Then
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
            Me.Text = "机组运行状态设置"
            Button1.Text = "确定"
            Button2.Text = "取消"

        Else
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
            Me.Text = "Running Status Settings"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub ReadValue()
        Try
            Dim word As UShort
            word = Define.IndataConfig_SYDETIX(Define.Sensor_Addr + 5)

            ' Shifting right by n and taking Mod 2 isolates bit n. For example, word 5 (binary
            ' 101) checks CheckBox16 and CheckBox2 and clears CheckBox1.
            CheckBox16.Checked = (word >> 0) Mod 2 <> 0
            CheckBox1.Checked = (word >> 1) Mod 2 <> 0
            CheckBox2.Checked = (word >> 2) Mod 2 <> 0
            CheckBox3.Checked = (word >> 3) Mod 2 <> 0
            CheckBox4.Checked = (word >> 4) Mod 2 <> 0
            CheckBox5.Checked = (word >> 5) Mod 2 <> 0
            CheckBox6.Checked = (word >> 6) Mod 2 <> 0
            CheckBox7.Checked = (word >> 7) Mod 2 <> 0
            CheckBox8.Checked = (word >> 8) Mod 2 <> 0
            CheckBox9.Checked = (word >> 9) Mod 2 <> 0
            CheckBox10.Checked = (word >> 10) Mod 2 <> 0
            CheckBox11.Checked = (word >> 11) Mod 2 <> 0
            CheckBox12.Checked = (word >> 12) Mod 2 <> 0
            CheckBox13.Checked = (word >> 13) Mod 2 <> 0
            CheckBox14.Checked = (word >> 14) Mod 2 <> 0
            CheckBox15.Checked = (word >> 15) Mod 2 <> 0

        Catch ex As Exception
            ' If the read fails, the form title and a localized read-error text are shown. Boxes
            ' set before the failure keep their new state.
            MsgBox(Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try

    End Sub

    Public Sub WriteValue()
        ' word starts at 0 and every bit from 0 to 15 is then given from a box, so the stored
        ' value comes only from the boxes. The bit positions match those used in ReadValue.
        Dim word As UShort
        Try
            word = Common.BitSet(CheckBox16.Checked, word, 0)
            word = Common.BitSet(CheckBox1.Checked, word, 1)
            word = Common.BitSet(CheckBox2.Checked, word, 2)
            word = Common.BitSet(CheckBox3.Checked, word, 3)
            word = Common.BitSet(CheckBox4.Checked, word, 4)
            word = Common.BitSet(CheckBox5.Checked, word, 5)
            word = Common.BitSet(CheckBox6.Checked, word, 6)
            word = Common.BitSet(CheckBox7.Checked, word, 7)
            word = Common.BitSet(CheckBox8.Checked, word, 8)
            word = Common.BitSet(CheckBox9.Checked, word, 9)
            word = Common.BitSet(CheckBox10.Checked, word, 10)
            word = Common.BitSet(CheckBox11.Checked, word, 11)
            word = Common.BitSet(CheckBox12.Checked, word, 12)
            word = Common.BitSet(CheckBox13.Checked, word, 13)
            word = Common.BitSet(CheckBox14.Checked, word, 14)
            word = Common.BitSet(CheckBox15.Checked, word, 15)
            ' The array is written once, only after all sixteen bits are built, so an exception
            ' leaves the stored word unchanged.
            Define.IndataConfig_SYDETIX(Define.Sensor_Addr + 5) = word
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        '有效范围
        If CheckBox16.Checked = False Then
            ' Clearing the master box disables Panel2 and unchecks every control in it, so the
            ' next write also clears bits 1 to 15. Each control is taken as a CheckBox, so Panel2
            ' must hold only check boxes. Checking the master box again does not restore the
            ' earlier ticks.
            Dim thebox As CheckBox
            Panel2.Enabled = False
            For Each thebox In Panel2.Controls
                thebox.Checked = CheckState.Unchecked
            Next
        Else
            Panel2.Enabled = True
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' OK stores the boxes before closing, while Cancel closes without writing and so discards
        ' the edits.
        WriteValue()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
