''' <summary>
''' The PLC page (tree tag &amp;H10FFFF): the PLC program as read from the module, the 20 PLC
''' functions, whether Write Config also writes the program, the PLC debug data, and the OUT
''' ladder whose nodes are edited, moved and deleted by their own code (PLC_OUT_Node).
''' </summary>
Public Class Frm_PLC

    Private Sub Frm_PLC_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    ''' <summary>
    ''' While the page is open, polling step 3 goes no further than the PLC debug read (EditPLC).
    ''' </summary>
    Private Sub Frm_PLC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm()
        Panel1.Tag = New PLC_Information(Panel1)
        ReadValue()
        CheckBox1.Checked = ComCmd.WritePLC
        ComCmd.EditPLC = True
    End Sub

    Private Sub Frm_PLC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.EditPLC = False
        ComCmd.ReadPLCDebugData = False
    End Sub

    Private Sub InitForm()
        If InitValue(1) = 0 Then
            Label1.Text = "PLC程序"
            Label2.Text = "PLC调试数据"
            CheckBox1.Text = "写入配置时写入PLC"
            CheckBox2.Text = "读取PLC调试数据"
            Button1.Text = "功能函数"
            GroupBox1.Text = "输出"
            Button2.Text = "添加"
            Button3.Text = "删除"
        Else
            Label1.Text = "PLC Program"
            Label2.Text = "PLC Debug Data"
            CheckBox1.Text = "Write PLC with Config"
            CheckBox2.Text = "Read PLC Debug Data"
            Button1.Text = "PLC Function"
            GroupBox1.Text = "OUT"
            Button2.Text = "Add"
            Button3.Text = "Delete"
        End If
    End Sub

    ''' <summary>
    ''' Lists the PLC program as read: the row count, then each logic row's 16 bytes in hex.
    ''' </summary>
    Private Sub ReadValue()
        Dim i, j As Integer
        Dim S As String
        ListBox2.BeginUpdate()
        ListBox2.Items.Clear()
        ListBox2.Items.Add(IIf(InitValue(1) = 0, "PLC数量=", "PLC Count=") & PLC_Count)
        For i = 0 To PLC_Count - 1
            S = Format(i + 1, "000") & ":"
            For j = 0 To 15
                S = S & " " & PLC_Logic_Data(i, j).ToString("X2")
            Next
            ListBox2.Items.Add(S)
        Next
        ListBox2.EndUpdate()
    End Sub

    ''' <summary>
    ''' Before Write Config (HMC9000MainF step 6) the check box decides again whether the PLC
    ''' program goes too, since the write clears WritePLC.
    ''' </summary>
    Private Sub WriteValue()
        ComCmd.WritePLC = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' The PLC program is written over USB only, so off USB the box says so and stays clear.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked And Not USB_Com Then
            MsgBox(Info(ParaSet.info_Text.只能通过USB连接后写入), vbInformation, Info(ParaSet.info_Text.提示))
            CheckBox1.Checked = False
        End If
        ComCmd.WritePLC = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ComCmd.ReadPLCDebugData = CheckBox2.Checked
        Timer1.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Shows PLC_Debug_Data as polling step 3 fills it, one register a line from 50000 up.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        Dim S As String
        For i = 0 To PLC_Debug_Data.Length - 1
            S = CStr(PLC_Addr_DebugData + i) & " = " & PLC_Debug_Data(i)
            If ListBox1.Items.Count <= i Then
                ListBox1.Items.Add(S)
            ElseIf ListBox1.Items(i) <> S Then
                ListBox1.Items(i) = S
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Using FrmFun As New Frm_PLC_Function
            FrmFun.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Adds an OUT node at the end of the ladder; double-clicking it edits it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        With CType(Panel1.Tag, PLC_Information)
            .InsertToOUTList(New PLC_OUT_Node, CByte(.PLC_OUT_NodeList.Count))
            .CreateOUTLadder()
        End With
    End Sub

    ''' <summary>
    ''' Deletes the current OUT node (the last one pressed).
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If PLC_OUT_Node.CurrentOUT <> Nothing AndAlso PLC_OUT_Node.CurrentOUT.Parent Is Panel1 Then
            PLC_OUT_Node.CurrentOUT.DeleteMyself()
            PLC_OUT_Node.CurrentOUT = Nothing
        End If
    End Sub
End Class
