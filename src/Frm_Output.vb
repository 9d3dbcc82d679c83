''' <summary>
''' Edits the settings of 14 switch outputs held in the shared Define.IndataConfig_SYDETIX buffer,
''' where channel i owns ten slots starting at Define.Output_Addr_PY + 10 * i. Load gathers the
''' controls into per-channel arrays, fills their lists, sets captions and calls ReadValue to copy
''' the buffer into the controls; WriteValue copies them back when the form closes, or when Enabled
''' changes while Define.ReadWriteFlag asks for a write. Each channel's radio pair picks alarm or
''' function mode, and getContent swaps that channel's first combo list to match and shows its
''' action combo only in alarm mode. Picking item 1 in function mode opens a dialog for a user name,
''' which then becomes that item's text. The flags Define.Display_Str and Display_Over keep the
''' combo handler from running during loading or on its own list edits.
''' </summary>
Public Class Frm_Output

    ''' <summary>
    ''' Stays False until Load has filled and read every control, so list changes made while loading
    ''' do not open the naming dialog.
    ''' </summary>
    Private Display_Over As Boolean = False
    ''' <summary>
    ''' Base index into Define.Config_string_define_CN/US for the user names; channel i's name sits
    ''' at StrAddr_Output + i.
    ''' </summary>
    Private StrAddr_Output As Integer = 0

    '句柄数组
    Private combs1() As ComboBox
    ''' <summary>
    ''' Array index is the channel number. combs1 holds the even-numbered combos (ComboBox2n is
    ''' channel n - 1), combs2 the odd ones (ComboBox(2n-1)), and combs3 the action combos.
    ''' </summary>
    Private combs2() As ComboBox
    Private combs3() As ComboBox

    ''' <summary>
    ''' RBS1 holds the alarm buttons RadioButton2, 4, …, 28 and RBS2 the function buttons
    ''' RadioButton1, 3, …, 27, with the same channel order as the combo arrays.
    ''' </summary>
    Private RBS1() As RadioButton
    Private RBS2() As RadioButton

    ''' <summary>
    ''' Other code sets Define.ReadWriteFlag and then changes Enabled, so this event refreshes the
    ''' controls from the buffer or commits them to it.
    ''' </summary>
    Private Sub Frm_Output_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        If Define.ReadWriteFlag = Define.ComFunctionCode.ReadOutput Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = Define.ComFunctionCode.WriteOutput Then
            WriteValue()
        End If

        ' The flag is cleared so that a later Enabled change with no request pending neither
        ' reloads nor overwrites anything.
        Define.ReadWriteFlag = Define.ComFunctionCode.None

    End Sub

    ''' <summary>
    ''' Closing always commits the controls, so edits reach the buffer without an explicit write
    ''' request.
    ''' </summary>
    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        WriteValue()

    End Sub

    Private Sub Frm_Output_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

            Define.Display_Str = False

            combs1 = New ComboBox() {ComboBox2, ComboBox4, ComboBox6, ComboBox8, ComboBox10, ComboBox12, ComboBox14, _
                                  ComboBox16, ComboBox18, ComboBox20, ComboBox22, ComboBox24, ComboBox26, ComboBox28}
            combs2 = New ComboBox() {ComboBox1, ComboBox3, ComboBox5, ComboBox7, ComboBox9, ComboBox11, ComboBox13, _
                                  ComboBox15, ComboBox17, ComboBox19, ComboBox21, ComboBox23, ComboBox25, ComboBox27}
            ' Channels 0 to 5 use ComboBox29 to 34, but channels 6 to 13 run backwards from
            ' ComboBox42 down to ComboBox35.
            combs3 = New ComboBox() {ComboBox29, ComboBox30, ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox42, _
                                  ComboBox41, ComboBox40, ComboBox39, ComboBox38, ComboBox37, ComboBox36, ComboBox35}

            RBS1 = New RadioButton() {RadioButton2, RadioButton4, RadioButton6, RadioButton8, RadioButton10, RadioButton12, RadioButton14, _
                                  RadioButton16, RadioButton18, RadioButton20, RadioButton22, RadioButton24, RadioButton26, RadioButton28}

            RBS2 = New RadioButton() {RadioButton1, RadioButton3, RadioButton5, RadioButton7, RadioButton9, RadioButton11, RadioButton13, RadioButton15, _
                                     RadioButton17, RadioButton19, RadioButton21, RadioButton23, RadioButton25, RadioButton27}

            Dim i As Integer
            ' combs1 starts with the function list; getContent later replaces it with the alarm
            ' list for channels in alarm mode.
            For i = 0 To combs1.Length - 1
                Common.AddComboItem(combs1(i), ParaSet.Output_C, ParaSet.Output_E)
            Next
            For i = 0 To combs2.Length - 1
                Common.AddComboItem(combs2(i), ParaSet.OutputAv_C, ParaSet.OutputAv_E)
            Next
            For i = 0 To combs3.Length - 1
                Common.AddComboItem(combs3(i), ParaSet.ActionOutput106_C, ParaSet.ActionOutput106_E)
            Next

            StrAddr_Output = Define.Config_Str_Addr.Output
            Define.Output_Addr_PY = Define.IndataConfigAddr_SYDETIX.Output

            Linguister()

            ' ReadValue needs the arrays and StrAddr_Output, so it must run after both are set.
            ReadValue()

            ' Set last, so the SelectedIndexChanged events raised by the steps above all return
            ' early.
            Display_Over = True

    End Sub

    ''' <summary>
    ''' Public so captions can be refreshed after a language switch. Even-numbered buttons get the
    ''' alarm caption and odd ones the function caption; combo lists are left as they are.
    ''' </summary>
    Public Sub Linguister()

        StrAddr_Output = Define.Config_Str_Addr.Output

        If InitValue(Define.info_Language) = Define.SELECT_LANGUAGE.CN Then
            Me.GroupBox1.Text = "开关量输出口设置内容"
            Me.GroupBox2.Text = "模块继电器输出(共公共端输出)"
            Me.RadioButton2.Text = "报警"
            Me.RadioButton1.Text = "功能"
            Me.RadioButton4.Text = "报警"
            Me.RadioButton3.Text = "功能"
            Me.RadioButton6.Text = "报警"
            Me.RadioButton5.Text = "功能"
            Me.RadioButton8.Text = "报警"
            Me.RadioButton7.Text = "功能"
            Me.RadioButton10.Text = "报警"
            Me.RadioButton9.Text = "功能"
            Me.GroupBox4.Text = "模块继电器输出(无源输出)"
            Me.RadioButton12.Text = "报警"
            Me.RadioButton11.Text = "功能"
            Me.GroupBox3.Text = "模块三极管有源输出(或外接继电器扩展模块输出)"
            Me.RadioButton14.Text = "报警"
            Me.RadioButton13.Text = "功能"
            Me.RadioButton16.Text = "报警"
            Me.RadioButton15.Text = "功能"
            Me.RadioButton18.Text = "报警"
            Me.RadioButton17.Text = "功能"
            Me.RadioButton20.Text = "报警"
            Me.RadioButton19.Text = "功能"
            Me.RadioButton22.Text = "报警"
            Me.RadioButton21.Text = "功能"
            Me.RadioButton24.Text = "报警"
            Me.RadioButton23.Text = "功能"
            Me.RadioButton26.Text = "报警"
            Me.RadioButton25.Text = "功能"
            Me.RadioButton28.Text = "报警"
            Me.RadioButton27.Text = "功能"
        Else
            Me.GroupBox1.Text = "Output Options"
            Me.GroupBox2.Text = "Module Relay Outputs(Same Port Out)"
            Me.RadioButton2.Text = "Alarm"
            Me.RadioButton1.Text = "Function"
            Me.RadioButton4.Text = "Alarm"
            Me.RadioButton3.Text = "Function"
            Me.RadioButton6.Text = "Alarm"
            Me.RadioButton5.Text = "Function"
            Me.RadioButton8.Text = "Alarm"
            Me.RadioButton7.Text = "Function"
            Me.RadioButton10.Text = "Alarm"
            Me.RadioButton9.Text = "Function"
            Me.GroupBox4.Text = "Module Relay Output(Volt Free)"
            Me.RadioButton12.Text = "Alarm"
            Me.RadioButton11.Text = "Function"
            Me.GroupBox3.Text = "Module Transistor Outputs(DC Supply Out)"
            Me.RadioButton14.Text = "Alarm"
            Me.RadioButton13.Text = "Function"
            Me.RadioButton16.Text = "Alarm"
            Me.RadioButton15.Text = "Function"
            Me.RadioButton18.Text = "Alarm"
            Me.RadioButton17.Text = "Function"
            Me.RadioButton20.Text = "Alarm"
            Me.RadioButton19.Text = "Function"
            Me.RadioButton22.Text = "Alarm"
            Me.RadioButton21.Text = "Function"
            Me.RadioButton24.Text = "Alarm"
            Me.RadioButton23.Text = "Function"
            Me.RadioButton26.Text = "Alarm"
            Me.RadioButton25.Text = "Function"
            Me.RadioButton28.Text = "Alarm"
            Me.RadioButton27.Text = "Function"
        End If

    End Sub

    ''' <summary>
    ''' Any value outside a combo's range makes SelectedIndex throw, which ends the loop there,
    ''' leaves later channels unread and shows the read-error message.
    ''' </summary>
    Private Sub ReadValue()
        Try
            For i As Integer = 0 To 13
                ' Slot 1 feeds combs2 and slot 2 feeds combs3; slot 0 is both the mode marker and,
                ' in function mode, the function choice.
                combs2(i).SelectedIndex = Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 1)
                combs3(i).SelectedIndex = Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 2)
                ' Setting Checked also raises the CheckedChanged events. The overload is called
                ' directly as well, so getContent runs even if the button was already checked and
                ' no event fires.
                If Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 0) = Define.OutputFlag.AlarmFlag Then
                    RBS1(i).Checked = True
                    Me.RadioButton2_CheckedChanged(RBS1(i))
                Else
                    RBS2(i).Checked = True
                    Me.RadioButton1_CheckedChanged(RBS2(i))
                End If

                ' This follows getContent on purpose: getContent rebuilds combs1 with default
                ' texts, so the user name for item 1 has to be put back afterwards. An empty name
                ' keeps the default text; otherwise the name gets the localized custom suffix.
                If Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 0) = Define.OutputFlag.FunctionFlag Then
                    If InitValue(Define.info_Language) = Define.SELECT_LANGUAGE.CN Then
                        If Define.Config_string_define_CN(StrAddr_Output + i) = "" Then
                            combs1(i).Items.Item(1) = ParaSet.Output_C(1)
                        Else
                            combs1(i).Items.Item(1) = Define.Config_string_define_CN(StrAddr_Output + i) + Common.Info(ParaSet.info_Text.自定义)
                        End If
                    Else
                        If Define.Config_string_define_US(StrAddr_Output + i) = "" Then
                            combs1(i).Items.Item(1) = ParaSet.Output_E(1)
                        Else
                            combs1(i).Items.Item(1) = Define.Config_string_define_US(StrAddr_Output + i) + Common.Info(ParaSet.info_Text.自定义)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ReadValue. In alarm mode slot 0 gets AlarmFlag and the alarm choice goes to slot
    ''' 3; in function mode the choice itself goes into slot 0 and slot 3 keeps its old value.
    ''' </summary>
    Public Sub WriteValue()
        Try
            For i As Integer = 0 To 13

                Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 1) = combs2(i).SelectedIndex
                Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 2) = combs3(i).SelectedIndex
                If RBS1(i).Checked Then
                    Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 0) = Define.OutputFlag.AlarmFlag
                    Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 3) = combs1(i).SelectedIndex
                Else
                    Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * i + 0) = combs1(i).SelectedIndex
                End If

            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs only for the combs1 boxes. Define.Display_Str serves as a re-entry guard, because
    ''' replacing item 1's text below can raise this event again.
    ''' </summary>
    Private Sub ComboBoxNum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox20.SelectedIndexChanged, ComboBox18.SelectedIndexChanged, ComboBox2.SelectedIndexChanged, ComboBox28.SelectedIndexChanged, ComboBox26.SelectedIndexChanged, ComboBox24.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, ComboBox16.SelectedIndexChanged, ComboBox14.SelectedIndexChanged, ComboBox12.SelectedIndexChanged, ComboBox10.SelectedIndexChanged, ComboBox8.SelectedIndexChanged, ComboBox6.SelectedIndexChanged, ComboBox4.SelectedIndexChanged

        ' Also skipped before Load ends and while Define.Display_Output_Costom is set.
        If Define.Display_Str Or Display_Over = False Or Define.Display_Output_Costom = True Then
            Exit Sub
        Else
            Define.Display_Str = True
        End If

        Dim myCombox As ComboBox = sender
        ' Takes the digits after "ComboBox"; for example, "ComboBox12" gives "12".
        Dim str_num As String = myCombox.Name.Substring(8)

        ' The string is converted for the division, so "12" gives 12 / 2 - 1 = 5, which is channel
        ' 5. User names apply only to function mode, so an alarm-mode channel exits and releases
        ' the guard.
        If Me.RBS1(str_num / 2 - 1).Checked Then
            Define.Display_Str = False
            Exit Sub
        End If

        ' Realay_define_Num_Out becomes Define.Output_Frm_Num plus the channel index (n / 2 - 1
        ' for ComboBox n). It is set before the dialog opens and is used afterwards to find the
        ' name slot.
        Select Case myCombox.Name
            Case "ComboBox2"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 0
            Case "ComboBox4"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 1
            Case "ComboBox6"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 2
            Case "ComboBox8"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 3

            Case "ComboBox10"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 4
            Case "ComboBox12"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 5
            Case "ComboBox14"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 6
            Case "ComboBox16"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 7
            Case "ComboBox18"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 8
            Case "ComboBox20"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 9
            Case "ComboBox22"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 10
            Case "ComboBox24"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 11
            Case "ComboBox26"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 12
            Case "ComboBox28"
                Define.Realay_define_Num_Out = Define.Output_Frm_Num + 13

        End Select

        ' Item 1 is the user-named entry. A new dialog each time, since a form loads only once.
        If myCombox.SelectedIndex = 1 Then
            Using fr As New Frm_Out_Delay_User
                fr.ShowDialog()
            End Using
            If Define.InitValue(Define.info_Language) = Define.SELECT_LANGUAGE.CN Then
                ' The slot is StrAddr_Output + Realay_define_Num_Out - 1. As in ReadValue, an
                ' empty name brings back the default text and anything else gets the custom
                ' suffix.
                If Define.Config_string_define_CN(Me.StrAddr_Output + Define.Realay_define_Num_Out - 1) = "" Then
                    myCombox.Items.Item(1) = ParaSet.Output_C(1)
                Else
                    myCombox.Items.Item(1) = Define.Config_string_define_CN(Me.StrAddr_Output + Define.Realay_define_Num_Out - 1) + Common.Info(ParaSet.info_Text.自定义)
                End If
            Else
                If Define.Config_string_define_US(Me.StrAddr_Output + Define.Realay_define_Num_Out - 1) = "" Then
                    myCombox.Items.Item(1) = ParaSet.Output_E(1)
                Else
                    myCombox.Items.Item(1) = Define.Config_string_define_US(Me.StrAddr_Output + Define.Realay_define_Num_Out - 1) + Common.Info(ParaSet.info_Text.自定义)
                End If
            End If
        End If

        ' Released on every path that reaches the end, so later selections are handled again.
        Define.Display_Str = False

    End Sub

    ''' <summary>
    ''' Name suffix taken by the two direct-call overloads below; only those overloads use it.
    ''' </summary>
    Private num As String

    ''' <summary>
    ''' Direct-call form used by ReadValue. It has no Checked test; for example, RadioButton6 gives
    ''' 6 \ 2 - 1 = 2.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal RadioButtonNum As RadioButton)

        num = RadioButtonNum.Name.Substring(11)
        getContent(num \ 2 - 1, True)

    End Sub
    ''' <summary>
    ''' Function buttons have odd numbers, so integer division alone gives the channel: RadioButton5
    ''' gives 5 \ 2 = 2.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal RadioButtonNum As RadioButton)

        num = RadioButtonNum.Name.Substring(11)
        getContent(num \ 2, False)

    End Sub
    ''' <summary>
    ''' CheckedChanged fires when a button is cleared as well as when it is set. This handler
    ''' returns early when the button has been cleared.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged, RadioButton16.CheckedChanged, RadioButton18.CheckedChanged, RadioButton22.CheckedChanged, RadioButton20.CheckedChanged, RadioButton12.CheckedChanged, RadioButton2.CheckedChanged, RadioButton28.CheckedChanged, RadioButton26.CheckedChanged, RadioButton24.CheckedChanged, RadioButton10.CheckedChanged, RadioButton8.CheckedChanged, RadioButton6.CheckedChanged, RadioButton4.CheckedChanged

        Dim str_num As String
        Dim myRadioButton As RadioButton = sender
        If Not myRadioButton.Checked Then Exit Sub
        str_num = myRadioButton.Name.Substring(11)
        getContent(str_num \ 2 - 1, True)

    End Sub

    ''' <summary>
    ''' Unlike the alarm handler, this one has no Checked test, so it also runs when a function
    ''' button is cleared.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged, RadioButton19.CheckedChanged, RadioButton11.CheckedChanged, RadioButton13.CheckedChanged, RadioButton9.CheckedChanged, RadioButton17.CheckedChanged, RadioButton7.CheckedChanged, RadioButton15.CheckedChanged, RadioButton5.CheckedChanged, RadioButton3.CheckedChanged, RadioButton27.CheckedChanged, RadioButton25.CheckedChanged, RadioButton23.CheckedChanged, RadioButton1.CheckedChanged

        Dim str_num As String
        Dim myRadioButton As RadioButton = sender
        str_num = myRadioButton.Name.Substring(11)
        getContent(str_num \ 2, False)

    End Sub

    ''' <summary>
    ''' Rebuilds channel index's first combo for the given mode. The selection comes from the stored
    ''' buffer, not from what was shown before, so switching modes brings back the saved choice.
    ''' </summary>
    Public Sub getContent(ByVal index As Integer, ByVal Alarmflag As Boolean)

        ' Under Mono the page is activated, and its first radio button checked, before Load has
        ' built the arrays; ReadValue sets the buttons again then.
        If combs1 Is Nothing Then Exit Sub
        If Alarmflag Then
            combs1(index).Items.Clear()
            Common.AddComboItem(combs1(index), ParaSet.Output106_C, ParaSet.Output106_E)
            ' The alarm choice is kept in slot 3, apart from the mode marker in slot 0.
            combs1(index).SelectedIndex = Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * index + 3)
            combs3(index).Visible = True
        Else
            combs1(index).Items.Clear()
            Common.AddComboItem(combs1(index), ParaSet.Output_C, ParaSet.Output_E)
            ' While slot 0 still holds AlarmFlag the channel has no stored function choice, so
            ' entry 0 is selected instead of using the marker as an index.
            If Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * index + 0) = Define.OutputFlag.AlarmFlag Then
                combs1(index).SelectedIndex = 0
            Else
                combs1(index).SelectedIndex = Define.IndataConfig_SYDETIX(Define.Output_Addr_PY + 10 * index + 0)
            End If
            ' The action combo applies only in alarm mode, so it is hidden here.
            combs3(index).Visible = False
        End If

    End Sub

End Class
