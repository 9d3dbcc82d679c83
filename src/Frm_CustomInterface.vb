''' <summary>
''' Edits one interface slot of the shared configuration, chosen by Interface_Num: a Chinese and an
''' English name held at index 320 + Interface_Num of the two string tables, and a 41-word block of
''' IndataConfig_SYDETIX holding an enable flag and 40 combo selections. On load the combo lists are
''' filled, captions are set for the language, and ReadValue copies the stored values into the
''' controls. WriteValue copies them back on closing, or when ReadWriteFlag is 2 as Enabled changes;
''' flag 1 rereads instead. Both methods must pair each combo with the same word.
''' </summary>
Public Class Frm_CustomInterface
    Dim SPN1() As SPNSettings
    Dim num As UShort
#Region " Read/Write "
    Private Sub Frm_CustomInterface_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ReadWriteFlag acts as a one-shot request: setting it to 1 or 2 and then toggling Enabled
        ' makes the form reload from or save to the shared arrays, while any other value does
        ' nothing.
        If ReadWriteFlag = 1 Then
            ReadValue()                                                 'flyback flag
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ' Clearing the flag after either branch keeps the next Enabled change, such as re-enabling
        ' the form, from repeating the same read or write.
        ReadWriteFlag = 0                                               'only read again
    End Sub

    Private Sub Frm_CustomInterface_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Saving on close means edits reach the shared arrays even if no write request arrives
        ' before the form goes away.
        WriteValue()                                        'Read from control to variable //Save

    End Sub

    Private Sub Frm_CustomInterface_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ASSIGN a value to each control in the COMBOBOX
        For Each myctrl As Object In GroupBox2.Controls
            ' Only controls whose name starts with ComboBox get the list, so labels and other
            ' controls in the box are skipped. Every combo gets the same DiffAver item list, so a
            ' stored word is a position in that list.
            If myctrl.name.StartsWith("ComboBox") Then Common.AddComboItem(myctrl, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        Next
        For Each myctrl As Object In GroupBox3.Controls
            If myctrl.name.StartsWith("ComboBox") Then Common.AddComboItem(myctrl, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        Next

        For Each myctrl As Object In GroupBox4.Controls
            If myctrl.name.StartsWith("ComboBox") Then Common.AddComboItem(myctrl, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        Next
        For Each myctrl As Object In GroupBox5.Controls
            If myctrl.name.StartsWith("ComboBox") Then Common.AddComboItem(myctrl, ParaSet.DiffAver_C, ParaSet.DiffAver_E)
        Next

        Linguister()
        ' ReadValue must come after the lists are filled, because setting SelectedIndex to a
        ' position on an empty combo throws.
        ReadValue()

    End Sub

    Sub Linguister()
        ' Define.InitValue(1) = 0 selects the Chinese captions; any other value gives English.
        If Define.InitValue(1) = 0 Then
            CheckBox1.Text = "自定义界面"
            GroupBox2.Text = "第一页设置"
            GroupBox3.Text = "第二页设置"
            GroupBox4.Text = "第三页设置"
            GroupBox5.Text = "第四页设置"
        Else
            CheckBox1.Text = "User Custom"
            GroupBox2.Text = "First Page"
            GroupBox3.Text = "Second Page"
            GroupBox4.Text = "Third Page"
            GroupBox5.Text = "Fourth Page"
        End If
      
    End Sub
    ''' <summary>
    ''' The slot is taken from Interface_Num at call time, so changing Interface_Num and then
    ''' requesting a read with flag 1 shows a different slot in the same form.
    ''' </summary>
    Private Sub ReadValue()
        Try
            'Reading string define
            Dim Name_SPN_CN As String = ""
            Dim Name_SPN_US As String = ""
            ' Slot n keeps its names at 320 + n in both string tables, for example slot 2 at index
            ' 322.
            Name_SPN_CN = Config_string_define_CN(320 + Interface_Num)
            Name_SPN_US = Config_string_define_US(320 + Interface_Num)

            ' All spaces are removed from the Chinese name but only the ends of the English name
            ' are trimmed, the same cleanup WriteValue applies, so a saved name reads back
            ' unchanged.
            TextBox1.Text = Name_SPN_CN.Replace(" ", "")                                                               'NAme SPN
            TextBox2.Text = Trim(Name_SPN_US)

            ' Each slot owns 41 consecutive words from 7781 + 41 × Interface_Num: the flag first,
            ' then 40 combo indices. For slot 2 the block runs from 7863 to 7903 and slot 3 starts
            ' at 7904, so adding a field here would need a larger stride.
            CheckBox1.Checked = IIf(IndataConfig_SYDETIX(7781 + Interface_Num * 41) = 1, True, False)

            ComboBox1.SelectedIndex = IndataConfig_SYDETIX(7782 + Interface_Num * 41)

            ComboBox2.SelectedIndex = IndataConfig_SYDETIX(7783 + Interface_Num * 41)

            ComboBox3.SelectedIndex = IndataConfig_SYDETIX(7784 + Interface_Num * 41)

            ComboBox4.SelectedIndex = IndataConfig_SYDETIX(7785 + Interface_Num * 41)

            ComboBox5.SelectedIndex = IndataConfig_SYDETIX(7786 + Interface_Num * 41)

            ComboBox6.SelectedIndex = IndataConfig_SYDETIX(7787 + Interface_Num * 41)

            ComboBox7.SelectedIndex = IndataConfig_SYDETIX(7788 + Interface_Num * 41)

            ComboBox8.SelectedIndex = IndataConfig_SYDETIX(7789 + Interface_Num * 41)

            ComboBox9.SelectedIndex = IndataConfig_SYDETIX(7790 + Interface_Num * 41)

            ComboBox10.SelectedIndex = IndataConfig_SYDETIX(7791 + Interface_Num * 41)

            ' From here the combo names are no longer in numeric order; the offset decides which
            ' word a combo holds, and WriteValue uses the same pairing, so reordering one list
            ' without the other swaps settings between combos.
            ComboBox20.SelectedIndex = IndataConfig_SYDETIX(7792 + Interface_Num * 41)

            ComboBox19.SelectedIndex = IndataConfig_SYDETIX(7793 + Interface_Num * 41)

            ComboBox17.SelectedIndex = IndataConfig_SYDETIX(7794 + Interface_Num * 41)

            ComboBox18.SelectedIndex = IndataConfig_SYDETIX(7795 + Interface_Num * 41)

            ComboBox14.SelectedIndex = IndataConfig_SYDETIX(7796 + Interface_Num * 41)

            ComboBox16.SelectedIndex = IndataConfig_SYDETIX(7797 + Interface_Num * 41)

            ComboBox15.SelectedIndex = IndataConfig_SYDETIX(7798 + Interface_Num * 41)

            ComboBox13.SelectedIndex = IndataConfig_SYDETIX(7799 + Interface_Num * 41)

            ComboBox11.SelectedIndex = IndataConfig_SYDETIX(7800 + Interface_Num * 41)

            ComboBox12.SelectedIndex = IndataConfig_SYDETIX(7801 + Interface_Num * 41)

            ComboBox30.SelectedIndex = IndataConfig_SYDETIX(7802 + Interface_Num * 41)

            ComboBox29.SelectedIndex = IndataConfig_SYDETIX(7803 + Interface_Num * 41)

            ComboBox27.SelectedIndex = IndataConfig_SYDETIX(7804 + Interface_Num * 41)

            ComboBox28.SelectedIndex = IndataConfig_SYDETIX(7805 + Interface_Num * 41)

            ComboBox24.SelectedIndex = IndataConfig_SYDETIX(7806 + Interface_Num * 41)

            ComboBox26.SelectedIndex = IndataConfig_SYDETIX(7807 + Interface_Num * 41)

            ComboBox25.SelectedIndex = IndataConfig_SYDETIX(7808 + Interface_Num * 41)

            ComboBox23.SelectedIndex = IndataConfig_SYDETIX(7809 + Interface_Num * 41)

            ComboBox21.SelectedIndex = IndataConfig_SYDETIX(7810 + Interface_Num * 41)

            ComboBox22.SelectedIndex = IndataConfig_SYDETIX(7811 + Interface_Num * 41)

            ComboBox40.SelectedIndex = IndataConfig_SYDETIX(7812 + Interface_Num * 41)

            ComboBox39.SelectedIndex = IndataConfig_SYDETIX(7813 + Interface_Num * 41)

            ComboBox37.SelectedIndex = IndataConfig_SYDETIX(7814 + Interface_Num * 41)

            ComboBox38.SelectedIndex = IndataConfig_SYDETIX(7815 + Interface_Num * 41)

            ComboBox34.SelectedIndex = IndataConfig_SYDETIX(7816 + Interface_Num * 41)

            ComboBox36.SelectedIndex = IndataConfig_SYDETIX(7817 + Interface_Num * 41)

            ComboBox35.SelectedIndex = IndataConfig_SYDETIX(7818 + Interface_Num * 41)

            ComboBox33.SelectedIndex = IndataConfig_SYDETIX(7819 + Interface_Num * 41)

            ComboBox31.SelectedIndex = IndataConfig_SYDETIX(7820 + Interface_Num * 41)

            ComboBox32.SelectedIndex = IndataConfig_SYDETIX(7821 + Interface_Num * 41)


        Catch ex As Exception
            ' If a stored word lies outside a combo's item range, setting SelectedIndex throws,
            ' the combos after it keep their previous selection, and this read-error message is
            ' shown with the form caption.
            MsgBox(Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Public, so other code can save the current controls directly as well as through the Enabled
    ''' flag request.
    ''' </summary>
    Public Sub WriteValue()
        Try
            'Writing string define
            Dim Name_SPN_CN As String = ""
            Dim Name_SPN_US As String = ""
            Name_SPN_CN = TextBox1.Text.Replace(" ", "")
            ' Writing the cleaned name back keeps the box equal to what is stored; this also
            ' raises TextChanged and its length check.
            TextBox1.Text = Name_SPN_CN
            Name_SPN_US = Trim(TextBox2.Text)
            TextBox2.Text = Name_SPN_US
            Config_string_define_CN(320 + Interface_Num) = Name_SPN_CN
            Config_string_define_US(320 + Interface_Num) = Name_SPN_US

            ' IIf returns Object, so CUShort converts the chosen 1 or 0 into the flag word.
            IndataConfig_SYDETIX(7781 + Interface_Num * 41) = CUShort(IIf(CheckBox1.Checked, 1, 0))

            IndataConfig_SYDETIX(7782 + Interface_Num * 41) = ComboBox1.SelectedIndex

            IndataConfig_SYDETIX(7783 + Interface_Num * 41) = ComboBox2.SelectedIndex

            IndataConfig_SYDETIX(7784 + Interface_Num * 41) = ComboBox3.SelectedIndex

            IndataConfig_SYDETIX(7785 + Interface_Num * 41) = ComboBox4.SelectedIndex

            IndataConfig_SYDETIX(7786 + Interface_Num * 41) = ComboBox5.SelectedIndex

            IndataConfig_SYDETIX(7787 + Interface_Num * 41) = ComboBox6.SelectedIndex

            IndataConfig_SYDETIX(7788 + Interface_Num * 41) = ComboBox7.SelectedIndex

            IndataConfig_SYDETIX(7789 + Interface_Num * 41) = ComboBox8.SelectedIndex

            IndataConfig_SYDETIX(7790 + Interface_Num * 41) = ComboBox9.SelectedIndex

            IndataConfig_SYDETIX(7791 + Interface_Num * 41) = ComboBox10.SelectedIndex

            IndataConfig_SYDETIX(7792 + Interface_Num * 41) = ComboBox20.SelectedIndex

            IndataConfig_SYDETIX(7793 + Interface_Num * 41) = ComboBox19.SelectedIndex

            IndataConfig_SYDETIX(7794 + Interface_Num * 41) = ComboBox17.SelectedIndex

            IndataConfig_SYDETIX(7795 + Interface_Num * 41) = ComboBox18.SelectedIndex

            IndataConfig_SYDETIX(7796 + Interface_Num * 41) = ComboBox14.SelectedIndex

            IndataConfig_SYDETIX(7797 + Interface_Num * 41) = ComboBox16.SelectedIndex

            IndataConfig_SYDETIX(7798 + Interface_Num * 41) = ComboBox15.SelectedIndex

            IndataConfig_SYDETIX(7799 + Interface_Num * 41) = ComboBox13.SelectedIndex

            IndataConfig_SYDETIX(7800 + Interface_Num * 41) = ComboBox11.SelectedIndex

            IndataConfig_SYDETIX(7801 + Interface_Num * 41) = ComboBox12.SelectedIndex

            IndataConfig_SYDETIX(7802 + Interface_Num * 41) = ComboBox30.SelectedIndex

            IndataConfig_SYDETIX(7803 + Interface_Num * 41) = ComboBox29.SelectedIndex

            IndataConfig_SYDETIX(7804 + Interface_Num * 41) = ComboBox27.SelectedIndex

            IndataConfig_SYDETIX(7805 + Interface_Num * 41) = ComboBox28.SelectedIndex

            IndataConfig_SYDETIX(7806 + Interface_Num * 41) = ComboBox24.SelectedIndex

            IndataConfig_SYDETIX(7807 + Interface_Num * 41) = ComboBox26.SelectedIndex

            IndataConfig_SYDETIX(7808 + Interface_Num * 41) = ComboBox25.SelectedIndex

            IndataConfig_SYDETIX(7809 + Interface_Num * 41) = ComboBox23.SelectedIndex

            IndataConfig_SYDETIX(7810 + Interface_Num * 41) = ComboBox21.SelectedIndex

            IndataConfig_SYDETIX(7811 + Interface_Num * 41) = ComboBox22.SelectedIndex

            IndataConfig_SYDETIX(7812 + Interface_Num * 41) = ComboBox40.SelectedIndex

            IndataConfig_SYDETIX(7813 + Interface_Num * 41) = ComboBox39.SelectedIndex

            IndataConfig_SYDETIX(7814 + Interface_Num * 41) = ComboBox37.SelectedIndex

            IndataConfig_SYDETIX(7815 + Interface_Num * 41) = ComboBox38.SelectedIndex

            IndataConfig_SYDETIX(7816 + Interface_Num * 41) = ComboBox34.SelectedIndex

            IndataConfig_SYDETIX(7817 + Interface_Num * 41) = ComboBox36.SelectedIndex

            IndataConfig_SYDETIX(7818 + Interface_Num * 41) = ComboBox35.SelectedIndex

            IndataConfig_SYDETIX(7819 + Interface_Num * 41) = ComboBox33.SelectedIndex

            IndataConfig_SYDETIX(7820 + Interface_Num * 41) = ComboBox31.SelectedIndex

            IndataConfig_SYDETIX(7821 + Interface_Num * 41) = ComboBox32.SelectedIndex

        Catch ex As Exception
            ' Unlike ReadValue, a failure here shows the full exception text, and words already
            ' written before the failure stay changed.
            MsgBox(ex.ToString)
        End Try
    End Sub
#End Region

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Panel3 is enabled only while the custom flag is checked; when ReadValue changes Checked
        ' this handler runs too, so the panel follows the loaded flag.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Both name boxes are checked through ChkTxtMaxByte with a limit of 20 on every change,
        ' including the changes WriteValue makes when it writes the cleaned names back.
        ChkTxtMaxByte(TextBox1, 20)
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox2.TextChanged
        ChkTxtMaxByte(TextBox2, 20)
    End Sub
End Class
