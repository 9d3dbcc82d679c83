''' <summary>
''' Edits a 16-row block of values in Define.IndataConfig_SYDETIX: slot 7986 holds an enable flag,
''' and row i owns the four slots 7987+4i to 7990+4i (mode or function output, combs1 index, combs3
''' index, alarm output). Load builds the per-row control arrays, fills the combo boxes and then
''' reads the stored values into them. WriteValue copies the controls back when the form closes, and
''' also on an enable change while Define.ReadWriteFlag is 2. Each row's radio pair switches it
''' between alarm and function mode through getContent, which rebuilds that row's combs2 list from
''' the stored values and shows or hides its combs3.
''' </summary>
Public Class Frm_BCInterface
    Dim SPN1 As SPNSettings()
    ''' <summary>
    ''' Holds the control number parsed by the one-argument overloads, which both overwrite it
    ''' before use.
    ''' </summary>
    Dim num As UInt16
    ''' <summary>
    ''' Element i of combs1, combs2, combs3, RBS1 and RBS2 all belong to row i, so every index
    ''' derived from a control name must land in 0 to 15.
    ''' </summary>
    Dim combs1() As ComboBox
    Dim combs2() As ComboBox
    Dim combs3() As ComboBox
    Dim RBS1() As RadioButton
    Dim RBS2() As RadioButton
    ''' <summary>
    ''' Per-form copies of the output lists with entry 1 relabelled; getContent uses them for combs2
    ''' in function mode.
    ''' </summary>
    Dim Output_BC_C() As String
    Dim Output_BC_E() As String

    Private Sub Frm_BCInterface_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The flag is set elsewhere and read here: 1 reloads the controls from the config and 2
        ' stores them.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Clearing the flag means later enable changes do nothing until the flag is set again.
        Define.ReadWriteFlag = 0
    End Sub
    Private Sub Frm_BCInterface_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always stores the current selections, whatever ReadWriteFlag holds.
        WriteValue()
    End Sub
    Private Sub Frm_BCInterface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Array.Clone makes a shallow copy, so relabelling entry 1 leaves the ParaSet arrays
        ' unchanged.
        Output_BC_C = ParaSet.Output_C.Clone()
        ' Entry 1 is relabelled as reserved for this screen, on copies of the lists.
        Output_BC_C(1) = "001 保留"
        Output_BC_E = ParaSet.Output_E.Clone()
        Output_BC_E(1) = "001 Reserved"
        combs1 = {ComboBox1, ComboBox3, ComboBox5, ComboBox7, ComboBox9, ComboBox11, ComboBox13, ComboBox15, ComboBox17, ComboBox19, ComboBox21, ComboBox23, ComboBox25, ComboBox27, ComboBox29, ComboBox31}
        combs2 = {ComboBox2, ComboBox4, ComboBox6, ComboBox8, ComboBox10, ComboBox12, ComboBox14, ComboBox16, ComboBox18, ComboBox20, ComboBox22, ComboBox24, ComboBox26, ComboBox28, ComboBox30, ComboBox32}
        ' The order here is irregular and only its position matters: ComboBox44 is row 0's combs3,
        ' ComboBox47 is row 1's, and so on.
        combs3 = {ComboBox44, ComboBox47, ComboBox46, ComboBox48, ComboBox45, ComboBox43, ComboBox42, ComboBox41, ComboBox40, ComboBox39, ComboBox38, ComboBox37, ComboBox36, ComboBox35, ComboBox34, ComboBox33}
        RBS1 = {RadioButton2, RadioButton4, RadioButton6, RadioButton8, RadioButton10, RadioButton12, RadioButton14, RadioButton16, RadioButton18, RadioButton20, RadioButton22, RadioButton24, RadioButton26, RadioButton28, RadioButton30, RadioButton32}
        RBS2 = {RadioButton1, RadioButton3, RadioButton5, RadioButton7, RadioButton9, RadioButton11, RadioButton13, RadioButton15, RadioButton17, RadioButton19, RadioButton21, RadioButton23, RadioButton25, RadioButton27, RadioButton29, RadioButton31}
        For i As Int32 = 0 To combs1.Length - 1
            AddComboItem(combs2(i), Output_BC_C, Output_BC_E)
            AddComboItem(combs1(i), ParaSet.OutputAv_C, ParaSet.OutputAv_E)
        Next
        For i As Int32 = 0 To combs3.Length - 1
            AddComboItem(combs3(i), ParaSet.ActionOutput106_C, ParaSet.ActionOutput106_E)
        Next
        ' The arrays and lists must be filled before ReadValue, which indexes them and sets
        ' SelectedIndex.
        Linguister()
        ReadValue()
    End Sub
    Sub Linguister()
        ' InitValue(1) = 0 selects Chinese labels and anything else selects English; even-numbered
        ' buttons (RBS1) get the alarm label and odd ones (RBS2) get the function label.
        If Define.InitValue(1) = 0 Then
            CheckBox1.Text = "备车界面"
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
            CheckBox1.Text = "Preparation Interface"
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
    Private Sub ReadValue()
        Try
            ' Row i reads slots 7986+4i+1 to +3. For example, row 2 reads its flag at 7995, its
            ' combs1 index at 7996 and its combs3 index at 7997.
            CheckBox1.Checked = IIf(Define.IndataConfig_SYDETIX(7986) = 1, True, False)
            For i = 0 To 15
                combs1(i).SelectedIndex = Define.IndataConfig_SYDETIX(7986 + 4 * i + 2)
                combs3(i).SelectedIndex = Define.IndataConfig_SYDETIX(7986 + 4 * i + 3)
                If Define.IndataConfig_SYDETIX(7986 + 4 * i + 1) = Define.OutputFlag.AlarmFlag Then
                    RBS1(i).Checked = True
                    ' Both CheckedChanged handlers call getContent, for the button being checked
                    ' and for the one being cleared, and they fire only on a change. The explicit
                    ' call makes the stored mode's list the one that remains.
                    RadioButton2_CheckedChanged(RBS1(i))
                Else
                    RBS2(i).Checked = True
                    RadioButton1_CheckedChanged(RBS2(i))
                End If
            Next
        Catch errge As Exception
            ' Any failure, such as a stored index outside a list's range, stops the loop and
            ' leaves the later rows as they were.
            MsgBox(Text + "   " + Common.Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    Public Sub WriteValue()
        Try
            ' Writes back the same layout ReadValue reads, row by row.
            Define.IndataConfig_SYDETIX(7986) = IIf(CheckBox1.Checked, 1, 0)
            For i = 0 To 15
                Define.IndataConfig_SYDETIX(7986 + 4 * i + 2) = combs1(i).SelectedIndex
                Define.IndataConfig_SYDETIX(7986 + 4 * i + 3) = combs3(i).SelectedIndex
                ' In alarm mode the flag slot holds the AlarmFlag marker and the combs2 choice
                ' goes to the fourth slot.
                If RBS1(i).Checked Then
                    Define.IndataConfig_SYDETIX(7986 + 4 * i + 1) = Define.OutputFlag.AlarmFlag
                    Define.IndataConfig_SYDETIX(7986 + 4 * i + 4) = combs2(i).SelectedIndex
                Else
                    ' In function mode the combs2 index goes into the flag slot itself, and the
                    ' alarm slot keeps its last value so switching back restores it.
                    Define.IndataConfig_SYDETIX(7986 + 4 * i + 1) = combs2(i).SelectedIndex
                End If
            Next
        Catch ex As Exception
            ' Unlike ReadValue, a write failure shows the full exception text and stops at the
            ' failing row.
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The row panel is usable only while the interface is enabled; this also runs when
        ' ReadValue changes the checkbox.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox8.SelectedIndexChanged, ComboBox20.SelectedIndexChanged, ComboBox14.SelectedIndexChanged, ComboBox26.SelectedIndexChanged, ComboBox22.SelectedIndexChanged, ComboBox32.SelectedIndexChanged, ComboBox30.SelectedIndexChanged, ComboBox28.SelectedIndexChanged, ComboBox24.SelectedIndexChanged, ComboBox18.SelectedIndexChanged, ComboBox16.SelectedIndexChanged, ComboBox6.SelectedIndexChanged, ComboBox4.SelectedIndexChanged, ComboBox12.SelectedIndexChanged, ComboBox10.SelectedIndexChanged
        ' Returns at once while Display_Str is set, Display_Over is clear, or
        ' Display_Output_Costom is set. Otherwise it sets Display_Str, and clears it again only
        ' when the row's alarm button is checked.
        If Display_Str Or (Not Display_Over) Or Display_Output_Costom Then Exit Sub
        Display_Str = True
        Dim cmb As ComboBox = sender
        ' "ComboBox" is 8 characters long, so ComboBox6 yields "6", and 6 / 2 - 1 gives row 2.
        Dim str As String = cmb.Name.Substring(8)
        If RBS1(str / 2 - 1).Checked Then
            Display_Str = False
            Exit Sub
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal RadioButtonNum As RadioButton)
        ' "RadioButton" is 11 characters long, so RadioButton4 yields 4, and 4 \ 2 - 1 gives row
        ' 1.
        num = (RadioButtonNum.Name.Substring(11))
        getContent(num \ 2 - 1, True)
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal RadioButtonNum As RadioButton)
        num = (RadioButtonNum.Name.Substring(11))
        getContent(num \ 2, False)
    End Sub

    ''' <summary>
    ''' Alarm buttons are even-numbered, so RadioButton32 gives 32 \ 2 - 1 = 15. The string converts
    ''' implicitly for integer division.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton32.CheckedChanged, RadioButton30.CheckedChanged, RadioButton28.CheckedChanged, RadioButton26.CheckedChanged, RadioButton24.CheckedChanged, RadioButton22.CheckedChanged, RadioButton20.CheckedChanged, RadioButton18.CheckedChanged, RadioButton16.CheckedChanged, RadioButton14.CheckedChanged, RadioButton12.CheckedChanged, RadioButton10.CheckedChanged, RadioButton8.CheckedChanged, RadioButton6.CheckedChanged, RadioButton4.CheckedChanged, RadioButton2.CheckedChanged
        Dim rds As RadioButton = sender
        Dim str As String = rds.Name.Substring(11)
        getContent(str \ 2L - 1L, True)
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton31.CheckedChanged, RadioButton29.CheckedChanged, RadioButton27.CheckedChanged, RadioButton25.CheckedChanged, RadioButton23.CheckedChanged, RadioButton21.CheckedChanged, RadioButton19.CheckedChanged, RadioButton17.CheckedChanged, RadioButton15.CheckedChanged, RadioButton13.CheckedChanged, RadioButton11.CheckedChanged, RadioButton9.CheckedChanged, RadioButton7.CheckedChanged, RadioButton5.CheckedChanged, RadioButton3.CheckedChanged, RadioButton1.CheckedChanged
        Dim rds As RadioButton = sender
        Dim str As String = rds.Name.Substring(11)
        ' Function buttons are odd-numbered, so RadioButton31 gives 31 \ 2 = 15 and RadioButton1
        ' gives 0.
        getContent(str \ 2L, False)
    End Sub

    ''' <summary>
    ''' The selection is restored from the stored config rather than the screen, so toggling a row's
    ''' mode drops any combs2 choice that has not been written.
    ''' </summary>
    Sub getContent(ByVal index As Integer, ByVal Alarmflag As Boolean)
        If Alarmflag Then
            combs2(index).Items.Clear()
            AddComboItem(combs2(index), ParaSet.Output106_C, ParaSet.Output106_E)
            ' The alarm list is indexed by the row's fourth slot; for row 0 that is 7990.
            combs2(index).SelectedIndex = Define.IndataConfig_SYDETIX(7986 + 4 * index + 4)
            combs3(index).Visible = True
        Else
            combs2(index).Items.Clear()
            AddComboItem(combs2(index), Output_BC_C, Output_BC_E)
            ' When the flag slot holds the alarm marker rather than an index, the function list
            ' falls back to its first entry.
            If Define.IndataConfig_SYDETIX(7986 + 4 * index + 1) = Define.OutputFlag.AlarmFlag Then
                combs2(index).SelectedIndex = 0
            Else
                combs2(index).SelectedIndex = Define.IndataConfig_SYDETIX(7986 + 4 * index + 1)
            End If
            combs3(index).Visible = False
        End If
    End Sub
End Class
