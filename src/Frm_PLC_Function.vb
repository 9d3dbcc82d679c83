''' <summary>
''' Lets the user edit twenty PLC function slots, each shown by one UC_PLC_Function control with two
''' combo boxes and two text boxes. On load it sets captions and combo box item lists by the
''' language code in InitValue(1), then ReadValue fills every control from the shared
''' PLC_Function_Data bytes and from the CN and US string tables. Button1 runs WriteValue, which
''' packs the selections and texts back into those same shared arrays, and then closes the form.
''' Button2 closes without writing, so the shared data stays as it was.
''' </summary>
Public Class Frm_PLC_Function

    ''' <summary>
    ''' Slot n (0 to 19) is UC_Funs(n), and ReadValue, WriteValue and SetStr all use that index for
    ''' both the byte offset and the string entry.
    ''' </summary>
    Private UC_Funs() As UC_PLC_Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_PLC_Function_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The array holds exactly 20 controls to match the 0 To 19 loops, and its order decides
        ' which control shows which slot.
        UC_Funs = New UC_PLC_Function(19) {UC_PLC_Function1, UC_PLC_Function2, UC_PLC_Function3, UC_PLC_Function4, UC_PLC_Function5, UC_PLC_Function6, UC_PLC_Function7, UC_PLC_Function8, UC_PLC_Function9, UC_PLC_Function10, UC_PLC_Function11, UC_PLC_Function12, UC_PLC_Function13, UC_PLC_Function14, UC_PLC_Function15, UC_PLC_Function16, UC_PLC_Function17, UC_PLC_Function18, UC_PLC_Function19, UC_PLC_Function20}
        For Each child As UC_PLC_Function In UC_Funs
            ' Language code 0 selects simplified Chinese, 3 selects traditional Chinese, and any
            ' other value selects English. The item lists are filled here because ReadValue, which
            ' runs next, sets SelectedIndex, and that only works within the item count.
            If InitValue(1) = 0 Then 'CN
                child.ComboBox1.Items.Clear()
                child.ComboBox1.Items.AddRange(Input_C)
                child.ComboBox2.Items.Clear()
                child.ComboBox2.Items.AddRange(InputAv_C)

                child.Label1.Text = "功能"
                child.Label2.Text = "极性"
                child.Label5.Text = "显示内容"
                child.Label3.Text = "English"
            ElseIf InitValue(1) = 3 Then 'TW
                child.ComboBox1.Items.Clear()
                child.ComboBox1.Items.AddRange(Input_C)
                child.ComboBox2.Items.Clear()
                child.ComboBox2.Items.AddRange(InputAv_C)

                child.Label1.Text = "功能"
                child.Label2.Text = "極性"
                child.Label5.Text = "顯示內容"
                child.Label3.Text = "English"
            Else 'US
                child.ComboBox1.Items.Clear()
                child.ComboBox1.Items.AddRange(Input_E)
                child.ComboBox2.Items.Clear()
                child.ComboBox2.Items.AddRange(InputAv_E)

                child.Label1.Text = "Function"
                child.Label2.Text = "Polarity"
                child.Label5.Text = "LCD Display"
                child.Label3.Text = "English"
            End If
        Next

        If InitValue(1) = 0 Then 'CN
            Me.Text = "功能函数"
            TabPage1.Text = "功能函数1-4"
            TabPage2.Text = "功能函数5-8"
            TabPage3.Text = "功能函数9-12"
            TabPage4.Text = "功能函数13-16"
            TabPage5.Text = "功能函数17-20"
            Button1.Text = "确定"
            Button2.Text = "取消"
        ElseIf InitValue(1) = 3 Then 'TW
            Me.Text = "功能函數"
            TabPage1.Text = "功能函數1-4"
            TabPage2.Text = "功能函數5-8"
            TabPage3.Text = "功能函數9-12"
            TabPage4.Text = "功能函數13-16"
            TabPage5.Text = "功能函數17-20"
            Button1.Text = "確定"
            Button2.Text = "取消"
        Else 'US
            Me.Text = "Function"
            TabPage1.Text = "PLC Function 1-4"
            TabPage2.Text = "PLC Function 5-8"
            TabPage3.Text = "PLC Function 9-12"
            TabPage4.Text = "PLC Function 13-16"
            TabPage5.Text = "PLC Function 17-20"
            Button1.Text = "OK"
            Button2.Text = "Cancel"
        End If

        Display_Over = False
        ReadValue()
        Display_Over = True
    End Sub

    Private Sub ReadValue()
        Dim addr As Integer = 0
        Dim numData As Integer = 0
        Dim value As String = ""

        For addr = 0 To 20 - 1
            ' Each slot takes 22 bytes starting at addr * 22, and bytes 0 and 1 hold the function
            ' index low byte first. For example, for slot 2, bytes 44 = 5 and 45 = 1 give 5 + 1 *
            ' 256 = 261.
            UC_Funs(addr).ComboBox1.SelectedIndex = PLC_Function_Data(addr * 22 + 0) + PLC_Function_Data(addr * 22 + 0 + 1) * 256
            UC_Funs(addr).ComboBox2.SelectedIndex = PLC_Function_Data(addr * 22 + 2) + PLC_Function_Data(addr * 22 + 2 + 1) * 256
            ' All spaces are removed from the Chinese text, while the English text is only trimmed
            ' at its ends.
            value = GetStr_CN(CByte(addr))
            UC_Funs(addr).TextBox1.Text = value.Replace(" ", "")
            value = GetStr_US(CByte(addr))
            UC_Funs(addr).TextBox2.Text = Trim(value)
        Next
    End Sub

    Private Function GetStr_CN(ByVal index As Byte) As String
        Try
            If index >= 0 And index <= 19 Then
                ' 117 + 66 = 183, so slots 0 to 19 read entries 183 to 202, the same entries
                ' SetStr writes. A Byte is never negative, so only the upper bound matters, and a
                ' failed lookup falls to the Catch and returns "".
                Return Config_string_define_CN(117 + 66 + index)
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function GetStr_US(ByVal index As Byte) As String
        Try
            If index >= 0 And index <= 19 Then
                Return Config_string_define_US(117 + 66 + index)
            Else
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub WriteValue()
        Dim i As Integer = 0
        Dim numData As Integer = 0

        For i = 0 To 20 - 1
            ' This splits SelectedIndex into a low byte and a high byte, the reverse of ReadValue.
            ' For example, 261 is stored as 5 and then 1.
            PLC_Function_Data(i * 22 + 0) = CByte(UC_Funs(i).ComboBox1.SelectedIndex And &HFF)
            PLC_Function_Data(i * 22 + 0 + 1) = CByte(UC_Funs(i).ComboBox1.SelectedIndex >> 8)
            PLC_Function_Data(i * 22 + 2) = CByte(UC_Funs(i).ComboBox2.SelectedIndex And &HFF)
            PLC_Function_Data(i * 22 + 2 + 1) = CByte(UC_Funs(i).ComboBox2.SelectedIndex >> 8)
            SetStr(i)
        Next
    End Sub

    Private Sub SetStr(ByVal index As Integer)
        ' Empty text and the placeholder text info_Text_C(47) are both stored as "", so the
        ' placeholder is never saved as real content.
        If UC_Funs(index).TextBox1.Text = "" Or UC_Funs(index).TextBox1.Text = ParaSet.info_Text_C(47) Then
            Config_string_define_CN(183 + index) = ""
        Else
            Config_string_define_CN(183 + index) = UC_Funs(index).TextBox1.Text
        End If

        If UC_Funs(index).TextBox2.Text = "" Or UC_Funs(index).TextBox2.Text = ParaSet.info_Text_E(47) Then
            Config_string_define_US(183 + index) = ""
        Else
            Config_string_define_US(183 + index) = UC_Funs(index).TextBox2.Text
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Writing must happen before Close, since the values are read from the form's controls.
        WriteValue()
        Me.Close()
    End Sub
End Class
