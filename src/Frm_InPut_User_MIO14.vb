''' <summary>
''' Edits the settings of one user-defined input, picked by the shared Realay_define_Num_In, inside
''' the shared word array IndataConfig_SYDETIX and the two name tables Config_string_define_CN and
''' Config_string_define_US. Load fills the combo lists, then Linguister works out this input's word
''' and string positions, and only then does ReadValue copy the stored words into the controls.
''' WriteValue copies them back, either from the OK button or when the Enabled property changes
''' while the shared ReadWriteFlag is 2. One word holds 16 bit flags, one per check box, and three
''' words are shown as editable numbers.
''' </summary>
Public Class Frm_InPut_User_MIO14
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of this input's first word in IndataConfig_SYDETIX; each input owns 11 words, so this
    ''' is Input_Addr_PY plus 11 times the zero-based input number.
    ''' </summary>
    Dim Input_Addr As UInteger
    ''' <summary>
    ''' Zero-based input number; it sets both the word block and the string slot.
    ''' </summary>
    Dim Input_AddrNum As UInteger

    ''' <summary>
    ''' Base index of the user-input names in the string tables; it stays 0 until Linguister sets it
    ''' to 169.
    ''' </summary>
    Dim StrAddr_Input As Integer
    Sub New()
        StrAddr_Input = 0
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs on every Enabled change. The shared ReadWriteFlag picks reload (1) or save (2) and is
    ''' then reset to 0, so a later toggle does nothing unless the flag is set again.
    ''' </summary>
    Private Sub Frm_InPut_User_MIO14_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub

    Private Sub Frm_InPut_User_MIO14_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    End Sub
    ''' <summary>
    ''' Combo items must exist before ReadValue sets SelectedIndex, and Linguister must run first
    ''' because it computes the addresses ReadValue uses.
    ''' </summary>
    Private Sub Frm_InPut_User_MIO14_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, ParaSet.Action_C, ParaSet.Action_E)
        AddComboItem(ComboBox4, ParaSet.GearBoxState_C, ParaSet.GearBoxState_E)
        Linguister()
        ReadValue()
    End Sub

    Public Sub Linguister()
        ' Example: input number 3 gives Input_AddrNum 2, Input_Addr = Input_Addr_PY + 22, and
        ' string slot 169 + 2 = 171.
        StrAddr_Input = 1024 - 855
        Input_AddrNum = CUInt(Realay_define_Num_In - 1)
        Input_Addr = Input_Addr_PY + Input_AddrNum * 11
        ' Texts are in Chinese when InitValue(1) is 0 and in English for any other value; the
        ' addresses above are set either way.
        If InitValue(1) = 0 Then                              '中文(简体)   

            Me.Text = ("自定义输入口设置")
            Me.GroupBox3.Text = ("自定义输入口" & Realay_define_Num_In)
            Me.Label3.Text = ("有效动作")
            Me.Label2.Text = ("齿轮箱状态")

            Me.EditConfig_1.CName = "延时"
            Me.EditConfig_2.CName = "转速范围上限"
            Me.EditConfig_3.CName = "转速范围下限"
            Me.CheckBox16.Text = ("有效范围")
            Me.CheckBox1.Text = ("1 待机")
            Me.CheckBox2.Text = ("2 预热")
            Me.CheckBox3.Text = ("3 燃油输出")
            Me.CheckBox4.Text = ("4 起动")
            Me.CheckBox5.Text = ("5 起动间隔")
            Me.CheckBox6.Text = ("6 安全延时")
            Me.CheckBox7.Text = ("7 开机怠速")
            Me.CheckBox8.Text = ("8 高速暖机")
            Me.CheckBox9.Text = ("9 准备带载")
            Me.CheckBox10.Text = ("10 正常运行")
            Me.CheckBox11.Text = ("11 高速散热")
            Me.CheckBox12.Text = ("12 停机怠速")
            Me.CheckBox13.Text = ("13 得电停机")
            Me.CheckBox14.Text = ("14 等待停稳")
            Me.CheckBox15.Text = ("15 停机失败")
            Me.Button1.Text = ("确定")
            Me.Button2.Text = ("取消")
        Else                                    '英语(美国)
            Me.Text = ("Custom Input")
            Me.GroupBox3.Text = ("Inputs " & Realay_define_Num_In)
            Me.Label3.Text = ("Active Action")
            Me.Label2.Text = ("GearBox Status")

            Me.EditConfig_1.CName = "Delay"
            Me.EditConfig_2.CName = "Speed Upper Limit"
            Me.EditConfig_3.CName = "Speed Lower Limit"
            Me.CheckBox16.Text = ("Custom Period")
            Me.CheckBox1.Text = ("1 At Rest")
            Me.CheckBox2.Text = ("2 Pre-heating")
            Me.CheckBox3.Text = ("3 Fuel On")
            Me.CheckBox4.Text = ("4 Cranking")
            Me.CheckBox5.Text = ("5 Crank Rest")
            Me.CheckBox6.Text = ("6 Safety Delay")
            Me.CheckBox7.Text = ("7 Start Idle")
            Me.CheckBox8.Text = ("8 Warming Up")
            Me.CheckBox9.Text = ("9 Waiting For Load")
            Me.CheckBox10.Text = ("10 Normal Running")
            Me.CheckBox11.Text = ("11 Cooling Down")
            Me.CheckBox12.Text = ("12 Stop Idle")
            Me.CheckBox13.Text = ("13 ETS Hold")
            Me.CheckBox14.Text = ("14 Wait For Stop")
            Me.CheckBox15.Text = ("15 Failed To Stop")

            Me.Button1.Text = ("OK")
            Me.Button2.Text = ("Cancel")
        End If
    End Sub

    Private Sub ReadValue()
        Dim i As UShort
        Try
            ' The stored code is used directly as the list position, so the item order added in
            ' Load must match the stored codes.
            Me.ComboBox1.SelectedIndex = IndataConfig_SYDETIX(Input_Addr + 8)  'EAction;     ///功能索引号
            Me.ComboBox4.SelectedIndex = IndataConfig_SYDETIX(Input_Addr + 5)
            Me.EditConfig_1.CValue = IndataConfig_SYDETIX(Input_Addr + 9)   '延时
            Me.EditConfig_2.CValue = IndataConfig_SYDETIX(Input_Addr + 3)
            Me.EditConfig_3.CValue = IndataConfig_SYDETIX(Input_Addr + 4)
            i = IndataConfig_SYDETIX(Input_Addr + 2)
            ' CheckBox16 is set before the others because clearing it also clears every box in
            ' Panel2; the later lines then restore them from the bits. Example: word &H0403 has
            ' bits 0, 1 and 10 set, which ticks CheckBox16, CheckBox1 and CheckBox10.
            Me.CheckBox16.Checked = ((i >> 0) Mod 2)
            Me.CheckBox1.Checked = ((i >> 1) Mod 2)    '待机
            Me.CheckBox2.Checked = ((i >> 2) Mod 2)    '预热
            Me.CheckBox3.Checked = ((i >> 3) Mod 2)    '燃油输出
            Me.CheckBox4.Checked = ((i >> 4) Mod 2)    '起动
            Me.CheckBox5.Checked = ((i >> 5) Mod 2)    '起动间隔
            Me.CheckBox6.Checked = ((i >> 6) Mod 2)    '安全延时
            Me.CheckBox7.Checked = ((i >> 7) Mod 2)    '开机怠速
            Me.CheckBox8.Checked = ((i >> 8) Mod 2)  '高速暖机
            Me.CheckBox9.Checked = ((i >> 9) Mod 2)     '准备带载
            Me.CheckBox10.Checked = ((i >> 10) Mod 2)  '正常运行
            Me.CheckBox11.Checked = ((i >> 11) Mod 2)  '高速散热
            Me.CheckBox12.Checked = ((i >> 12) Mod 2)  '停机怠速
            Me.CheckBox13.Checked = ((i >> 13) Mod 2)  '得电停机
            Me.CheckBox14.Checked = ((i >> 14) Mod 2)  '等待停稳
            Me.CheckBox15.Checked = ((i >> 15) Mod 2)  '停机失败

            ' Both names share one slot index, StrAddr_Input plus the input number.
            Me.ComboBox2.Text = Config_string_define_CN(StrAddr_Input + Input_AddrNum)
            Me.ComboBox3.Text = Config_string_define_US(StrAddr_Input + Input_AddrNum)
        Catch ex As Exception
            ' Any failure stops the loading of the controls that follow and shows a message
            ' instead of passing the error on.
            MsgBox(Me.Text & "   " & Info(info_Text.读取配置数据错误))
        End Try
    End Sub
    Sub WriteValue()
        Dim i As UInt16
        Dim strf As String = ""
        Dim strus As String = ""

        Try

            ' Combo positions and numeric values go back to the same offsets that ReadValue reads.
            IndataConfig_SYDETIX(Input_Addr + 8) = Me.ComboBox1.SelectedIndex
            IndataConfig_SYDETIX(Input_Addr + 5) = Me.ComboBox4.SelectedIndex
            IndataConfig_SYDETIX(Input_Addr + 9) = CUShort(Me.EditConfig_1.CValue)    '延时
            IndataConfig_SYDETIX(Input_Addr + 3) = CUShort(Me.EditConfig_2.CValue)
            IndataConfig_SYDETIX(Input_Addr + 4) = CUShort(Me.EditConfig_3.CValue)

            ' The flag word starts at 0, and each of bits 0 to 15 goes through BitSet once in the
            ' same layout ReadValue decodes, so no old bits carry over.
            i = BitSet(Me.CheckBox16.Checked, i, 0)
            i = BitSet(Me.CheckBox1.Checked, i, 1)
            i = BitSet(Me.CheckBox2.Checked, i, 2)
            i = BitSet(Me.CheckBox3.Checked, i, 3)
            i = BitSet(Me.CheckBox4.Checked, i, 4)
            i = BitSet(Me.CheckBox5.Checked, i, 5)
            i = BitSet(Me.CheckBox6.Checked, i, 6)
            i = BitSet(Me.CheckBox7.Checked, i, 7)
            i = BitSet(Me.CheckBox8.Checked, i, 8)
            i = BitSet(Me.CheckBox9.Checked, i, 9)
            i = BitSet(Me.CheckBox10.Checked, i, 10)
            i = BitSet(Me.CheckBox11.Checked, i, 11)
            i = BitSet(Me.CheckBox12.Checked, i, 12)
            i = BitSet(Me.CheckBox13.Checked, i, 13)
            i = BitSet(Me.CheckBox14.Checked, i, 14)
            i = BitSet(Me.CheckBox15.Checked, i, 15)
            IndataConfig_SYDETIX(Input_Addr + 2) = i
            ' The Chinese name loses every space, while the English name is only trimmed at both
            ' ends; each cleaned text is shown again so the box matches what is stored.
            strf = Me.ComboBox2.Text.Replace(" ", "")    '中文
            Me.ComboBox2.Text = strf
            strus = Trim(Me.ComboBox3.Text)      '英文 （美国）
            Me.ComboBox3.Text = strus

            Config_string_define_CN(StrAddr_Input + Input_AddrNum) = strf
            Config_string_define_US(StrAddr_Input + Input_AddrNum) = strus
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking CheckBox16 greys out Panel2 and unticks each check box in it, so the saved word
    ''' then has only cleared bits for those boxes.
    ''' </summary>
    Private Sub CheckBox16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox16.CheckedChanged
        If Me.CheckBox16.Checked = False Then
            Me.Panel2.Enabled = False
            Dim c As CheckBox
            For Each c In Me.Panel2.Controls
                c.Checked = False
            Next
        Else
            Me.Panel2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves before closing; Cancel below closes without writing, so unsaved edits are lost.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        WriteValue()
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' Each text change is passed to Common.ChkTxtMaxByte with 20 as the limit; the English box
        ' below uses the same limit.
        Common.ChkTxtMaxByte(ComboBox2, 20)
    End Sub

    Private Sub ComboBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.TextChanged
        Common.ChkTxtMaxByte(ComboBox3, 20)
    End Sub
End Class
