''' <summary>
''' One PLC function of Frm_PLC_Function: its function (ComboBox1), polarity (ComboBox2) and the
''' Chinese and English display texts (TextBox1, TextBox2). FunName is the function's number,
''' 1 to 20, shown as the box title.
''' </summary>
Public Class UC_PLC_Function

    Public Property FunName() As String
        Get
            Return GroupBox1.Text
        End Get
        Set(ByVal value As String)
            GroupBox1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Choosing item 1 (user-defined) once the page has loaded (Display_Over) opens the custom
    ''' settings of this function, as Frm_Output does for an output. A new dialog each time, so
    ''' it loads this function's record.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If Not Mod_PLCReadWrite.Display_Over Or ComboBox1.SelectedIndex <> 1 Then Exit Sub
        Define.Realay_define_Num_In = CByte(FunName)
        Using fr As New Frm_PLC_Function_User
            fr.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Display texts are kept to 20 bytes, as on every other name box.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        Common.ChkTxtMaxByte(sender, 20)
    End Sub
End Class
