''' <summary>
''' Edits the output settings of a 16-channel module, which are held in the shared
''' IndataConfig_SYDETIX array, with one row of controls per channel. Each channel is in either
''' alarm or function mode. Its radio buttons pick the mode, and getContent refills that channel's
''' main combo box with the matching list. ReadValue and WriteValue move values between the controls
''' and a 10-element block per channel that starts at Output_Addr_PY. Load builds the per-channel
''' control arrays, fills the lists, picks the block base from Output_Frm_Num and then reads. Values
''' are written back on close, before printing, and when an Enabled change arrives with
''' ReadWriteFlag 2.
''' </summary>
Public Class Frm_Output_Exp
    '模块输出信息
    Private Display_Over As Boolean = False
    Private StrAddr_Output As Integer = 0
    Private combs2() As System.Windows.Forms.ComboBox
    Private combs1() As System.Windows.Forms.ComboBox
    Private combs3 As System.Windows.Forms.ComboBox()
    Private RBS2() As System.Windows.Forms.RadioButton
    Private RBS1() As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Holds the digit suffix of the radio button handled last; the integer division in the
    ''' handlers turns it into a number.
    ''' </summary>
    Private num As String


    ''' <summary>
    ''' Toggling Enabled serves as a signal here: a ReadWriteFlag of 1 reloads the controls from the
    ''' array, 2 stores them, and any other value does nothing. The flag is reset so the next
    ''' Enabled change does not repeat the action.
    ''' </summary>
    Private Sub Frm_Output_Exp_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If

        ReadWriteFlag = 0
    End Sub
    Private Sub Frm_Output_Exp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always stores the page, whether or not anything was changed.
        WriteValue()
    End Sub

    Private Sub Frm_Output_Exp_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Clearing Display_Str ensures the combo box handler is not left blocked. Display_Over is
        ' still False, which keeps that handler idle until loading ends.
        Display_Str = False

        ' An array position is the channel index, 0 to 15. The handlers compute that index from
        ' the digits in a control's name, so these orders must agree with that arithmetic:
        ' even-numbered boxes go in combs1, odd ones in combs2, even radio buttons are alarm and
        ' odd ones are function.
        combs2 = New ComboBox() {Me.ComboBox1, Me.ComboBox3, Me.ComboBox5, Me.ComboBox7, Me.ComboBox9, Me.ComboBox11, Me.ComboBox13, Me.ComboBox15, Me.ComboBox17, Me.ComboBox19, Me.ComboBox21, Me.ComboBox23, Me.ComboBox25, Me.ComboBox27, Me.ComboBox29, Me.ComboBox31}
        combs1 = New ComboBox() {Me.ComboBox2, Me.ComboBox4, Me.ComboBox6, Me.ComboBox8, Me.ComboBox10, Me.ComboBox12, Me.ComboBox14, Me.ComboBox16, Me.ComboBox18, Me.ComboBox20, Me.ComboBox22, Me.ComboBox24, Me.ComboBox26, Me.ComboBox28, Me.ComboBox30, Me.ComboBox32}
        ' This list is not in name order; only its position ties each box to a channel, and the
        ' box is reached only through this array.
        combs3 = New ComboBox() {Me.ComboBox44, Me.ComboBox47, Me.ComboBox46, Me.ComboBox48, Me.ComboBox45, Me.ComboBox43, Me.ComboBox42, Me.ComboBox41, Me.ComboBox40, Me.ComboBox39, Me.ComboBox38, Me.ComboBox37, Me.ComboBox36, Me.ComboBox35, Me.ComboBox34, Me.ComboBox33}
        RBS2 = New RadioButton() {Me.RadioButton2, Me.RadioButton4, Me.RadioButton6, Me.RadioButton8, Me.RadioButton10, Me.RadioButton12, Me.RadioButton14, Me.RadioButton16, Me.RadioButton18, Me.RadioButton20, Me.RadioButton22, Me.RadioButton24, Me.RadioButton26, Me.RadioButton28, Me.RadioButton30, Me.RadioButton32}
        RBS1 = New RadioButton() {Me.RadioButton1, Me.RadioButton3, Me.RadioButton5, Me.RadioButton7, Me.RadioButton9, Me.RadioButton11, Me.RadioButton13, Me.RadioButton15, Me.RadioButton17, Me.RadioButton19, Me.RadioButton21, Me.RadioButton23, Me.RadioButton25, Me.RadioButton27, Me.RadioButton29, Me.RadioButton31}
        ' combs1 starts with the function list; getContent swaps in the alarm list when a channel
        ' is in alarm mode.
        For index = 0 To combs2.Length - 1
            AddComboItem(combs1(index), Output_C, Output_E)
            AddComboItem(combs2(index), OutputAv_C, OutputAv_E)
        Next
        For index = 0 To combs3.Length - 1
            AddComboItem(combs3(index), ActionOutput106_C, ActionOutput106_E)
        Next

        ' Each channel uses 10 elements, so 16 channels span 160: 4334 + 160 = 4494, which makes
        ' the blocks of the two form numbers adjoin. Any other Output_Frm_Num leaves
        ' Output_Addr_PY as it was.
        If Output_Frm_Num = 1 Then
            Output_Addr_PY = 4334
        ElseIf Output_Frm_Num = 17 Then
            Output_Addr_PY = 4494
        End If
        Linguister()
        ReadValue()

        Display_Over = True

    End Sub
    Public Sub Linguister()
        ' InitValue(1) = 0 selects the Chinese labels and any other value selects English; in both
        ' branches even buttons get the alarm label and odd buttons the function label.
        If InitValue(1) = 0 Then
            '模块设置使能
            CheckBox17.Text = "模块设置使能"
            RadioButton2.Text = "报警"
            RadioButton1.Text = "功能"
            RadioButton4.Text = "报警"
            RadioButton3.Text = "功能"
            RadioButton6.Text = "报警"
            RadioButton5.Text = "功能"
            RadioButton8.Text = "报警"
            RadioButton7.Text = "功能"
            RadioButton10.Text = "报警"
            RadioButton9.Text = "功能"
            RadioButton12.Text = "报警"
            RadioButton11.Text = "功能"
            RadioButton14.Text = "报警"
            RadioButton13.Text = "功能"
            RadioButton16.Text = "报警"
            RadioButton15.Text = "功能"
            RadioButton18.Text = "报警"
            RadioButton17.Text = "功能"
            RadioButton20.Text = "报警"
            RadioButton19.Text = "功能"
            RadioButton22.Text = "报警"
            RadioButton21.Text = "功能"
            RadioButton24.Text = "报警"
            RadioButton23.Text = "功能"
            RadioButton26.Text = "报警"
            RadioButton25.Text = "功能"
            RadioButton28.Text = "报警"
            RadioButton27.Text = "功能"
            RadioButton30.Text = "报警"
            RadioButton29.Text = "功能"
            RadioButton32.Text = "报警"
            RadioButton31.Text = "功能"
        Else
            CheckBox17.Text = "Module Enable"
            RadioButton2.Text = "Alarm"
            RadioButton1.Text = "Function"
            RadioButton4.Text = "Alarm"
            RadioButton3.Text = "Function"
            RadioButton6.Text = "Alarm"
            RadioButton5.Text = "Function"
            RadioButton8.Text = "Alarm"
            RadioButton7.Text = "Function"
            RadioButton10.Text = "Alarm"
            RadioButton9.Text = "Function"
            RadioButton12.Text = "Alarm"
            RadioButton11.Text = "Function"
            RadioButton14.Text = "Alarm"
            RadioButton13.Text = "Function"
            RadioButton16.Text = "Alarm"
            RadioButton15.Text = "Function"
            RadioButton18.Text = "Alarm"
            RadioButton17.Text = "Function"
            RadioButton20.Text = "Alarm"
            RadioButton19.Text = "Function"
            RadioButton22.Text = "Alarm"
            RadioButton21.Text = "Function"
            RadioButton24.Text = "Alarm"
            RadioButton23.Text = "Function"
            RadioButton26.Text = "Alarm"
            RadioButton25.Text = "Function"
            RadioButton28.Text = "Alarm"
            RadioButton27.Text = "Function"
            RadioButton30.Text = "Alarm"
            RadioButton29.Text = "Function"
            RadioButton32.Text = "Alarm"
            RadioButton31.Text = "Function"
        End If
    End Sub

  

    ''' <summary>
    ''' Per channel, at Output_Addr_PY + 10 * index: +0 holds AlarmFlag or the function choice, +1
    ''' the combs2 choice, +2 the combs3 choice and +3 the alarm choice. For example, channel 2 of
    ''' form 1 starts at 4334 + 20 = 4354.
    ''' </summary>
    Private Sub ReadValue()
        Try
            If Output_Frm_Num = 1 Then
                CheckBox17.Checked = IIf(IndataConfig_SYDETIX(127) = 1, True, False)
            ElseIf Output_Frm_Num = 17 Then
                CheckBox17.Checked = IIf(IndataConfig_SYDETIX(128) = 1, True, False)
            End If
            ' A stored value outside a list's range makes SelectedIndex throw. The catch then
            ' shows a message, and the channels after that one keep whatever they showed before.
            For index = 0 To combs1.Length - 1
                combs2(index).SelectedIndex = IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 1)
                combs3(index).SelectedIndex = IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 2)
                If IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 0) = OutputFlag.AlarmFlag Then
                    RBS2(index).Checked = True
                    ' Setting Checked also fires CheckedChanged on the unchecked partner, and the
                    ' function handler does not test Checked. This explicit call makes the last
                    ' getContent match the chosen mode.
                    RadioButton2_CheckedChanged(RBS2(index))
                Else
                    RBS1(index).Checked = True
                    RadioButton1_CheckedChanged(RBS1(index))
                End If
            Next
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    ''' <summary>
    ''' Writes every channel whether or not the module is enabled; the enable bit goes to element
    ''' 127 or 128.
    ''' </summary>
    Private Sub WriteValue()
        Dim index As Integer = 0
        Try
            If Output_Frm_Num = 1 Then
                IndataConfig_SYDETIX(127) = IIf(CheckBox17.Checked, 1, 0)
            ElseIf Output_Frm_Num = 17 Then
                IndataConfig_SYDETIX(128) = IIf(CheckBox17.Checked, 1, 0)
            End If
            For index = 0 To combs1.Length - 1
                IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 1) = combs2(index).SelectedIndex
                IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 2) = combs3(index).SelectedIndex

                ' In function mode +3 is not written, so the last alarm choice survives and
                ' getContent restores it if the channel is switched back. In that mode +0 holds
                ' the function choice instead of AlarmFlag.
                If RBS2(index).Checked = True Then
                    IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 0) = OutputFlag.AlarmFlag
                    IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 3) = combs1(index).SelectedIndex
                Else
                    IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 0) = combs1(index).SelectedIndex
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub ComboBoxNum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox6.SelectedIndexChanged, ComboBox4.SelectedIndexChanged, ComboBox32.SelectedIndexChanged, ComboBox30.SelectedIndexChanged, ComboBox28.SelectedIndexChanged, ComboBox26.SelectedIndexChanged, ComboBox24.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, _
        ComboBox20.SelectedIndexChanged, ComboBox18.SelectedIndexChanged, ComboBox16.SelectedIndexChanged, ComboBox14.SelectedIndexChanged, ComboBox12.SelectedIndexChanged, ComboBox10.SelectedIndexChanged, ComboBox8.SelectedIndexChanged, ComboBox2.SelectedIndexChanged

        ' Display_Str is a re-entry guard, because refilling a list or showing the dialog can
        ' raise this event again. Every path below must clear it before leaving.
        If Display_Str = True Or Display_Over = False Or Display_Output_Costom = True Then
            Return
        End If
        Display_Str = True


        Dim Combox1 As ComboBox = CType(sender, ComboBox)
        ' "ComboBox" is eight characters, so the suffix is the number: ComboBox6 gives "6", and 6
        ' / 2 - 1 = 2, which is combs1(2).
        Dim DigitalIndex As String = Combox1.Name.Substring(8)
        Dim Index As Integer = DigitalIndex / 2 - 1
        ' In alarm mode the box shows the alarm list, which has no dialog.
        If RBS2(Index).Checked = True Then

            Display_Str = False
            Return
        End If

        ' Sets the 1-based channel number, which equals Index + 1 (ComboBox6 gives 3), for the
        ' dialog to read.
        Select Case Combox1.Name
            Case "ComboBox2"
                Realay_define_Num_Out = 1
            Case "ComboBox4"
                Realay_define_Num_Out = 2
            Case "ComboBox6"
                Realay_define_Num_Out = 3
            Case "ComboBox8"
                Realay_define_Num_Out = 4
            Case "ComboBox10"
                Realay_define_Num_Out = 5
            Case "ComboBox12"
                Realay_define_Num_Out = 6
            Case "ComboBox14"
                Realay_define_Num_Out = 7
            Case "ComboBox16"
                Realay_define_Num_Out = 8
            Case "ComboBox18"
                Realay_define_Num_Out = 9
            Case "ComboBox20"
                Realay_define_Num_Out = 10
            Case "ComboBox22"
                Realay_define_Num_Out = 11
            Case "ComboBox24"
                Realay_define_Num_Out = 12
            Case "ComboBox26"
                Realay_define_Num_Out = 13
            Case "ComboBox28"
                Realay_define_Num_Out = 14
            Case "ComboBox30"
                Realay_define_Num_Out = 15
            Case "ComboBox32"
                Realay_define_Num_Out = 16
        End Select


        ' Only item 1 of the function list opens the per-channel user dialog, a new instance each
        ' time: a form loads its channel only once.
        If Combox1.SelectedIndex = 1 Then
            Using f As New Frm_Output_DOUT16_User
                f.ShowDialog()
            End Using
        End If
        Display_Str = False
    End Sub

    Private Sub Print_Label_Button_Click(sender As Object, e As EventArgs) Handles Print_Label_Button.Click
        ' The labels are printed from IndataConfig_SYDETIX, so the page is stored first.
        WriteValue()
        Using f As New Print_label
            f.ShowDialog()
        End Using
    End Sub
    Private Sub RadioButton2_CheckedChanged(RadioButtonNum As RadioButton)
        ' "RadioButton" is eleven characters. Alarm buttons are even, so RadioButton6 gives 6 \ 2
        ' - 1 = 2.
        num = RadioButtonNum.Name.Substring(11)
        getContent(num \ 2 - 1, True)

    End Sub
    ''' <summary>
    ''' Function buttons are odd, so RadioButton5 gives 5 \ 2 = 2, the same channel as RadioButton6.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(RadioButtonNum As RadioButton)
        num = RadioButtonNum.Name.Substring(11)
        getContent(num \ 2, False)
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged, RadioButton4.CheckedChanged, RadioButton6.CheckedChanged, RadioButton8.CheckedChanged, RadioButton10.CheckedChanged, RadioButton12.CheckedChanged, RadioButton14.CheckedChanged, RadioButton16.CheckedChanged, _
RadioButton18.CheckedChanged, RadioButton20.CheckedChanged, RadioButton22.CheckedChanged, RadioButton24.CheckedChanged, RadioButton26.CheckedChanged, RadioButton28.CheckedChanged, RadioButton30.CheckedChanged, RadioButton32.CheckedChanged

        Dim RadioButton_child As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        ' Ignores the event raised when an alarm button loses its check.
        If Not RadioButton_child.Checked Then Exit Sub
        num = RadioButton_child.Name.Substring(11)
        getContent(num \ 2 - 1, True)


    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton3.CheckedChanged, RadioButton5.CheckedChanged, RadioButton7.CheckedChanged, RadioButton9.CheckedChanged, RadioButton11.CheckedChanged, RadioButton13.CheckedChanged, RadioButton15.CheckedChanged, _
RadioButton17.CheckedChanged, RadioButton19.CheckedChanged, RadioButton21.CheckedChanged, RadioButton23.CheckedChanged, RadioButton25.CheckedChanged, RadioButton27.CheckedChanged, RadioButton29.CheckedChanged, RadioButton31.CheckedChanged
        Dim RadioButton_child As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)
        num = RadioButton_child.Name.Substring(11)
        getContent(num \ 2, False)

    End Sub
    ''' <summary>
    ''' Clearing and refilling the list drops the selection, so it is restored from the stored array
    ''' rather than from the control. In alarm mode it comes from +3. In function mode it comes from
    ''' +0, unless +0 still holds AlarmFlag, in which case item 0 is used because the flag is not a
    ''' function index. These SelectedIndex changes raise the ComboBoxNum handler, which
    ''' Display_Over and Display_Str hold off.
    ''' </summary>
    Public Sub getContent(index As Integer, Alarmflag As Boolean)
        If Alarmflag = True Then
            combs1(index).Items.Clear()

            AddComboItem(combs1(index), Output106_C, Output106_E)
            combs1(index).SelectedIndex = IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 3)

            combs3(index).Visible = True
        Else
            combs1(index).Items.Clear()

            AddComboItem(combs1(index), Output_C, Output_E)
            If IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 0) = OutputFlag.AlarmFlag Then
                combs1(index).SelectedIndex = 0
            Else
                combs1(index).SelectedIndex = IndataConfig_SYDETIX(Output_Addr_PY + 10 * index + 0)
            End If
            combs3(index).Visible = False
        End If
    End Sub

    Private Sub CheckBox17_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged
        ' Only the panel's Enabled state follows the check box; the values inside are kept and are
        ' still written by WriteValue.
        Panel18.Enabled = CheckBox17.Checked
    End Sub
End Class
