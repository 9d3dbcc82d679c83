''' <summary>
''' Edits a block of configuration words in IndataConfig_SYDETIX, located by offsets from
''' Sensor_Addr. One 16-bit mask word at offset 5 is shown as sixteen check boxes, and the sixteen
''' words at offsets 29 to 44 are shown as the selected indices of sixteen combo boxes. On load the
''' form fills the combo lists, sets captions by language and copies the buffer into the controls
''' with ReadValue. OK copies the controls back with WriteValue and closes, while Cancel closes
''' without writing. Other code can also force a read or a write by setting Define.ReadWriteFlag and
''' then changing the form's Enabled property.
''' </summary>
Public Class Frm_Range1
    ''' <summary>
    ''' This handler runs on every Enabled change, both enabling and disabling. It acts only when
    ''' another part of the program has set Define.ReadWriteFlag first: 1 reloads the controls from
    ''' the buffer and 2 stores them into it.
    ''' </summary>
    Private Sub Frm_Range1_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' The flag is cleared after each use, so one request causes exactly one read or write. Any
        ' value other than 1 or 2 is discarded without doing anything.
        Define.ReadWriteFlag = 0
    End Sub

    ''' <summary>
    ''' Nothing happens on close, so the buffer keeps whatever WriteValue last stored there. A
    ''' Cancel therefore leaves the buffer untouched.
    ''' </summary>
    Private Sub Frm_Range1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub


    Private Sub Frm_Range1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each of the sixteen lists receives the same pair of arguments. The lists must be filled
        ' before ReadValue runs, because assigning a SelectedIndex beyond a list's item count
        ' throws.
        AddComboItem(ComboBox1, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox2, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox3, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox4, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox5, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox6, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox7, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox8, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox9, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox10, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox11, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox12, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox13, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox14, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox15, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        AddComboItem(ComboBox16, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        ' Captions are set before the read so that ReadValue's error message can use the localized
        ' form title.
        Linguister()
        ReadValue()
    End Sub

    Sub Linguister()
        ' InitValue(1) equal to 0 selects the Chinese captions, and any other value selects the
        ' English ones. Both branches must set the same controls, so any new control needs a
        ' caption in each branch.
        If Define.InitValue(1) = 0 Then
            Me.Text = "运行状态/通道选择"
            ' CheckBox16 is the master switch, not a sixteenth state, and it maps to bit 0 of the
            ' mask word rather than bit 16.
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
            GroupBox1.Text = "传感器通道选择"
            Label1.Text = "通道1选择"
            Label2.Text = "通道2选择"
            Label3.Text = "通道3选择"
            Label4.Text = "通道4选择"
            Label5.Text = "通道5选择"
            Label6.Text = "通道6选择"
            Label7.Text = "通道7选择"
            Label8.Text = "通道8选择"
            Label9.Text = "通道9选择"
            Label10.Text = "通道10选择"
            Label11.Text = "通道11选择"
            Label12.Text = "通道12选择"
            Label13.Text = "通道13选择"
            Label14.Text = "通道14选择"
            Label15.Text = "通道15选择"
            Label16.Text = "通道16选择"
            Button1.Text = "确定"
            Button2.Text = "取消"
        Else
            Me.Text = "Status/Access"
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
            GroupBox1.Text = "Access Type Select"
            Label1.Text = "Access 1"
            Label2.Text = "Access 2"
            Label3.Text = "Access 3"
            Label4.Text = "Access 4"
            Label5.Text = "Access 5"
            Label6.Text = "Access 6"
            Label7.Text = "Access 7"
            Label8.Text = "Access 8"
            Label9.Text = "Access 9"
            Label10.Text = "Access 10"
            Label11.Text = "Access 11"
            Label12.Text = "Access 12"
            Label13.Text = "Access 13"
            Label14.Text = "Access 14"
            Label15.Text = "Access 15"
            Label16.Text = "Access 16"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If
    End Sub

    Private Sub ReadValue()
        Try
            Dim TaskValue As UInt16
            ' All 16 bits of this word are used: bit 0 drives CheckBox16 and bits 1 to 15 drive
            ' CheckBox1 to CheckBox15.
            TaskValue = IndataConfig_SYDETIX(Sensor_Addr + 5)
            ' Shifting right by n and taking Mod 2 isolates bit n. For example, 0x0403 sets bits
            ' 0, 1 and 10, which checks CheckBox16, CheckBox1 and CheckBox10 and clears the rest.
            Me.CheckBox16.Checked = (TaskValue >> 0) Mod 2 <> 0
            Me.CheckBox1.Checked = (TaskValue >> 1) Mod 2 <> 0
            Me.CheckBox2.Checked = (TaskValue >> 2) Mod 2 <> 0
            Me.CheckBox3.Checked = (TaskValue >> 3) Mod 2 <> 0
            Me.CheckBox4.Checked = (TaskValue >> 4) Mod 2 <> 0
            Me.CheckBox5.Checked = (TaskValue >> 5) Mod 2 <> 0
            Me.CheckBox6.Checked = (TaskValue >> 6) Mod 2 <> 0
            Me.CheckBox7.Checked = (TaskValue >> 7) Mod 2 <> 0
            Me.CheckBox8.Checked = (TaskValue >> 8) Mod 2 <> 0
            Me.CheckBox9.Checked = (TaskValue >> 9) Mod 2 <> 0
            Me.CheckBox10.Checked = (TaskValue >> 10) Mod 2 <> 0
            Me.CheckBox11.Checked = (TaskValue >> 11) Mod 2 <> 0
            Me.CheckBox12.Checked = (TaskValue >> 12) Mod 2 <> 0
            Me.CheckBox13.Checked = (TaskValue >> 13) Mod 2 <> 0
            Me.CheckBox14.Checked = (TaskValue >> 14) Mod 2 <> 0
            Me.CheckBox15.Checked = (TaskValue >> 15) Mod 2 <> 0


            ' Words 29 to 44 map in order to ComboBox1 to ComboBox16. A stored value outside a
            ' list's range throws, and the combo boxes after that point keep their previous
            ' selection.
            ComboBox1.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 29)
            ComboBox2.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 30)
            ComboBox3.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 31)
            ComboBox4.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 32)
            ComboBox5.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 33)
            ComboBox6.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 34)
            ComboBox7.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 35)
            ComboBox8.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 36)
            ComboBox9.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 37)
            ComboBox10.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 38)
            ComboBox11.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 39)
            ComboBox12.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 40)
            ComboBox13.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 41)
            ComboBox14.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 42)
            ComboBox15.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 43)
            ComboBox16.SelectedIndex = IndataConfig_SYDETIX(Sensor_Addr + 44)
        Catch ex As Exception
            ' Any failure in the read ends in this single message, prefixed with the form title.
            MsgBox(Me.Text & "   " & Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Sub WriteValue()
        ' TaskValue starts at zero, so every bit not set through BitSet is written as 0.
        Dim TaskValue As UInt16
        Try
            ' Each call passes a box's state and its bit number, and the returned word is fed into
            ' the next call. This mirrors ReadValue's bit mapping exactly, so the two methods must
            ' change together.
            TaskValue = BitSet(Me.CheckBox16.Checked, TaskValue, 0)
            TaskValue = BitSet(Me.CheckBox1.Checked, TaskValue, 1)
            TaskValue = BitSet(Me.CheckBox2.Checked, TaskValue, 2)
            TaskValue = BitSet(Me.CheckBox3.Checked, TaskValue, 3)
            TaskValue = BitSet(Me.CheckBox4.Checked, TaskValue, 4)
            TaskValue = BitSet(Me.CheckBox5.Checked, TaskValue, 5)
            TaskValue = BitSet(Me.CheckBox6.Checked, TaskValue, 6)
            TaskValue = BitSet(Me.CheckBox7.Checked, TaskValue, 7)
            TaskValue = BitSet(Me.CheckBox8.Checked, TaskValue, 8)
            TaskValue = BitSet(Me.CheckBox9.Checked, TaskValue, 9)
            TaskValue = BitSet(Me.CheckBox10.Checked, TaskValue, 10)
            TaskValue = BitSet(Me.CheckBox11.Checked, TaskValue, 11)
            TaskValue = BitSet(Me.CheckBox12.Checked, TaskValue, 12)
            TaskValue = BitSet(Me.CheckBox13.Checked, TaskValue, 13)
            TaskValue = BitSet(Me.CheckBox14.Checked, TaskValue, 14)
            TaskValue = BitSet(Me.CheckBox15.Checked, TaskValue, 15)
            ' The mask word is stored before the sixteen selections, so an exception partway
            ' through leaves the earlier words already written.
            IndataConfig_SYDETIX(Sensor_Addr + 5) = TaskValue
            ' A combo box with nothing selected yields a SelectedIndex of -1, and that is the
            ' value passed here. The offsets must match the ones ReadValue reads.
            IndataConfig_SYDETIX(Sensor_Addr + 29) = ComboBox1.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 30) = ComboBox2.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 31) = ComboBox3.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 32) = ComboBox4.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 33) = ComboBox5.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 34) = ComboBox6.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 35) = ComboBox7.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 36) = ComboBox8.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 37) = ComboBox9.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 38) = ComboBox10.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 39) = ComboBox11.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 40) = ComboBox12.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 41) = ComboBox13.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 42) = ComboBox14.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 43) = ComboBox15.SelectedIndex
            IndataConfig_SYDETIX(Sensor_Addr + 44) = ComboBox16.SelectedIndex
        Catch ex As Exception
            ' Unlike ReadValue, this path shows the full exception text rather than a localized
            ' message.
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub CheckBox16_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged
        Dim cbox As CheckBox
        ' Unchecking the master switch disables Panel2 and clears every box in it. Re-checking the
        ' switch only re-enables the panel and does not restore earlier ticks. Because the loop
        ' variable is typed CheckBox, every control in Panel2 must be a CheckBox.
        If CheckBox16.Checked = False Then
            Panel2.Enabled = False
            For Each cbox In Panel2.Controls
                cbox.Checked = False
            Next
        Else
            Panel2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' OK commits the controls to the buffer before closing. If WriteValue fails, its message is
    ''' shown and the form still closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel closes without calling WriteValue, which discards any edits made on the form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
