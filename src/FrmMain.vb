' The main MDI window of a configuration tool for controller modules. It picks the link (a serial
' port, USB or TCP/IP) and its settings, and drives the polling loop on TmrMain, which shows link
' and alarm state. It also switches language and model, and saves and loads configuration files.
' Shared state lives in globals: InitValue holds the saved settings (model name in 0, language in
' 1, port in 2, baud in 3). ComCmd and WorkNum request the reads and writes that HMC9000_Main
' carries out on later ticks. fr is the page shown in the MDI area, which a tree selection
' replaces.
Imports System.IO
Imports System.IO.Ports
Partial Public Class FrmMain
   Inherits System.Windows.Forms.Form

#Region "变量"
   ''' <summary>
   ''' False until FrmMain_Load has applied the first language. While False, a language switch only
   ''' builds the SYDETIXA tree and leaves fr alone.
   ''' </summary>
   Dim LFlag As Boolean
   ''' <summary>
   ''' Chooses in both language handlers whether the left panel is collapsed to 22 pixels with
   ''' Panel2 shown, or expanded to Panel1_With.
   ''' </summary>
   Private tools_bool As Boolean
   ''' <summary>
   ''' Width of Panel1 saved before it is collapsed and restored when it is expanded. Load sets it
   ''' first, so an expand before any collapse keeps the designer width.
   ''' </summary>
   Private Panel1_With As Integer
   ''' <summary>
   ''' Page currently shown as an MDI child. The timer, save, open and language handlers read its
   ''' Name or toggle Enabled, so it must be set before any of them runs.
   ''' </summary>
   Public fr As Form
#End Region

   Friend WithEvents Panel1 As System.Windows.Forms.Panel
   Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
   Friend WithEvents 端口UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents 读取配置RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents 写入配置WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents 中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents 英文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents TmrMain As System.Windows.Forms.Timer
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents Button1 As System.Windows.Forms.Button
   Friend WithEvents Panel3 As System.Windows.Forms.Panel
   Friend WithEvents Panel2 As System.Windows.Forms.Panel
   Friend WithEvents Button2 As System.Windows.Forms.Button
   Friend WithEvents Button3 As System.Windows.Forms.Button
   Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
   Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
   Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
   Friend WithEvents 简体中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
   Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
   Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
   Friend WithEvents ToolStripTextBox3 As System.Windows.Forms.ToolStripComboBox
   ''' <summary>
   ''' Port selector. ComCheck fills it and the port menu in the same order, so an index in one
   ''' names the same port in the other; the two menu handlers below rely on this.
   ''' </summary>
   Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripComboBox
   Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
   Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
   Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
   Friend WithEvents IpAddr1 As IpAddr

   ''' <summary>
   ''' The clicked menu entry's index becomes the combo index. This raises SelectedIndexChanged,
   ''' which stores the port and reopens the link.
   ''' </summary>
   Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked
       For i As Byte = 0 To 端口UToolStripMenuItem.DropDownItems.Count - 1
           If 端口UToolStripMenuItem.DropDownItems(i).Selected Then
               ToolStripSplitButton1.SelectedIndex = i
               Exit For
           End If
       Next
   End Sub

   ''' <summary>
   ''' Marks the menu entry of the current port, so the opened menu shows which link is in use.
   ''' </summary>
   Private Sub 端口UToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening

       端口UToolStripMenuItem.DropDownItems.Item(ToolStripSplitButton1.SelectedIndex).Select()
   End Sub

   ''' <summary>
   ''' Stores the chosen port name in InitValue(2) and sets ComStyle: 2 for "USB", 3 for "TCP/IP",
   ''' and 1 for any other text, that is any serial port name. The module address box shows only for
   ''' serial and the IP box only for TCP/IP; OpenCom then opens a link of that style.
   ''' </summary>
   Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.SelectedIndexChanged
       InitValue(2) = ToolStripSplitButton1.Text
       If InitValue(2) = "USB" Then
           ToolStripLabel3.Visible = False
           ToolStripTextBox3.Visible = False
           ToolStripLabel1.Visible = False
           IpAddr1.Visible = False
           ComStyle = 2
       ElseIf InitValue(2) = "TCP/IP" Then
           ToolStripLabel3.Visible = False
           ToolStripTextBox3.Visible = False
           ToolStripLabel1.Visible = True
           IpAddr1.Visible = True
           ' Any existing TCP client is disconnected and dropped each time TCP/IP is chosen, so
           ' OpenCom starts without one.
           If Not TCPClient Is Nothing Then
               TCPClient.DisConnect()
               TCPClient = Nothing
           End If
           ComStyle = 3
       Else
           ToolStripLabel3.Visible = True
           ToolStripTextBox3.Visible = True
           ToolStripLabel1.Visible = False
           IpAddr1.Visible = False
           ComStyle = 1
       End If
       OpenCom()

   End Sub

   ''' <summary>
   ''' Baud menu for the serial link only; for USB and TCP/IP a click changes nothing. The three
   ''' items act as one choice: all are unchecked, then the clicked one is checked. InitValue(3)
   ''' keeps the rate for the saved settings.
   ''' </summary>
   Private Sub ToolStripMenuItemNum1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click
       If InitValue(2) = "USB" Then
       Else
           If InitValue(2) = "TCP/IP" Then
           Else
               Dim toolitem As ToolStripMenuItem
               toolitem = CType(sender, ToolStripMenuItem)
               ' The port is closed before its settings change and is not reopened here.
               If COM.IsOpen Then COM.Close()
               ToolStripMenuItem2.Checked = False
               ToolStripMenuItem3.Checked = False
               ToolStripMenuItem4.Checked = False
               Select Case toolitem.Name
                   Case "ToolStripMenuItem2"
                       COM.BaudRate = 4800
                       InitValue(3) = CStr(4800)
                       ToolStripMenuItem2.Checked = True
                   Case "ToolStripMenuItem3"
                       COM.BaudRate = 9600
                       InitValue(3) = CStr(9600)
                       ToolStripMenuItem3.Checked = True
                   Case "ToolStripMenuItem4"
                       COM.BaudRate = 19200
                       InitValue(3) = CStr(19200)
                       ToolStripMenuItem4.Checked = True
               End Select
               ' Every rate uses 8 data bits and two stop bits; parity is left as it was.
               COM.DataBits = 8
               COM.StopBits = StopBits.Two
           End If
       End If

   End Sub

   ''' <summary>
   ''' Stopping the timer for the cycle makes the next interval count from the end of HMC9000_Main.
   ''' On a link or data error, the read and write commands are disabled and the loop slows to 500
   ''' ms. Otherwise it runs every 5 ms, or every 500 ms while WorkNum is 2.
   ''' </summary>
   Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
       TmrMain.Stop()
       HMC9000_Main()
       If ComData_Err Or Com_Err Then
           TmrMain.Interval = 500
           With ToolStripStatusLabel2
               .Text = Info(info_Text.未连接)
               ToolStripButton9.Enabled = False
               ToolStripButton8.Enabled = False
               写入配置WToolStripMenuItem.Enabled = False
               读取配置RToolStripMenuItem.Enabled = False
               ' Tag flips between 0 and 1 on each failed tick, so at 500 ms the status icon
               ' alternates between the two images twice a second.
               If .Tag = 1 Then
                   .Image = My.Resources.通讯连接
                   .Tag = 0
               Else
                   .Image = My.Resources.通讯故障
                   .Tag = 1
               End If
           End With
           ' If a configuration read or write was under way, its progress bar and Button1 are
           ' hidden; the ComCmd flags themselves are not cleared here.
           If ComCmd.RModeConfig Or ComCmd.WConfig Then
               Me.ToolStripProgressBar1.Visible = False
               Button1.Visible = False
           End If
           Me.ToolStripStatusLabel6.Visible = False

       Else
           If WorkNum <> 2 Then
               TmrMain.Interval = 5
           Else
               TmrMain.Interval = 500
           End If
           With ToolStripStatusLabel2
               .Text = Info(info_Text.已连接)
               .Image = My.Resources.通讯正常
           End With
           ToolStripButton9.Enabled = True
           读取配置RToolStripMenuItem.Enabled = True
           ' Writing is offered on every page except the two real-time pages, matched by form
           ' name.
           If fr.Name = "Frm_实时1" Or fr.Name = "Frm_实时" Then
               ToolStripButton8.Enabled = False
               写入配置WToolStripMenuItem.Enabled = False
           Else
               ToolStripButton8.Enabled = True
               写入配置WToolStripMenuItem.Enabled = True
           End If
           ' The alarm banner exists only for models 9100 and 9120. Bits 1 to 4 of BitData(0) are
           ' tested in that order and the first set bit wins. For example, with bits 2 and 4 both
           ' set, the banner shows 减载报警 on purple.
           If ControlType = 9100 Or ControlType = 9120 Then
               With ToolStripStatusLabel6
                   If BitDataN(BitData(0), 1) Then
                       .Visible = True
                       .Text = Info(info_Text.停机报警)
                       .ForeColor = Color.White
                       .BackColor = Color.Red
                   ElseIf BitDataN(BitData(0), 2) Then
                       .Visible = True
                       .Text = Info(info_Text.减载报警)
                       .ForeColor = Color.White
                       .BackColor = Color.Purple
                   ElseIf BitDataN(BitData(0), 3) Then
                       .Visible = True
                       .Text = Info(info_Text.报警)
                       .ForeColor = Color.White
                       .BackColor = Color.Olive
                   ElseIf BitDataN(BitData(0), 4) Then
                       .Visible = True
                       .Text = Info(info_Text.警告报警)
                       .ForeColor = Color.Black
                       .BackColor = Color.Yellow
                   Else
                       .Text = ""
                       .Visible = False

                   End If
               End With
           End If
       End If
       TmrMain.Start()

   End Sub

   Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
       OpenHelp()
   End Sub

   Sub OpenHelp()
       Dim FN As String = ""
       ' Language 0 opens the Chinese help and every other value the English one. CDbl throws if
       ' InitValue(1) is not numeric.
       If CDbl(InitValue(1)) = 0 Then
           FN = Application.StartupPath & "\Help_CN.chm"
       ElseIf CDbl(InitValue(1)) = 1 Then
           FN = Application.StartupPath & "\Help_US.chm"
       Else
           FN = Application.StartupPath & "\Help_US.chm"
       End If
       Help.ShowHelp(Me, FN)
   End Sub

   ''' <summary>
   ''' After confirmation, RConfig and WorkNum 4 ask the polling loop to read the configuration, and
   ''' the progress bar restarts at 0. ModuleVer is taken from RealTimeData(87) whether or not the
   ''' user confirmed; SaveFile falls back to it.
   ''' </summary>
   Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click, 读取配置RToolStripMenuItem.Click
       If MsgBox(Info(info_Text.确定要读取配置吗), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(info_Text.警告)) = MsgBoxResult.Ok Then
           ComCmd.RConfig = True
           WorkNum = 4
           ToolStripProgressBar1.Value = 0
           ToolStripProgressBar1.Visible = True
       End If
       ModuleVer = CStr(RealTimeData(87))
   End Sub

   Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, 写入配置WToolStripMenuItem.Click


       ' A write needs two confirmations: the message box, then FrmWarning. IfWriteConfig is reset
       ' before the dialog, so only a dialog that sets it True lets WConfig and WorkNum 5 reach
       ' the polling loop.
       If MsgBox(Info(info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Info(info_Text.警告)) = MsgBoxResult.Ok Then
           Dim FrmW As New FrmWarning
           IfWriteConfig = False
           FrmW.ShowDialog()
           If Not IfWriteConfig Then Return
           ComCmd.WConfig = True
           WorkNum = 5
       End If
   End Sub

   Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
       ComCheck()
   End Sub

   ''' <summary>
   ''' Applies Chinese; Load also calls it. After Load, the current page is closed and the tree of
   ''' the current model is rebuilt. The calibration page is shown again directly with a Chinese
   ''' title, node 0 is selected, and the panel layout, IP box position and PLC alarm strings follow
   ''' the new language.
   ''' </summary>
   Private Sub 中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 简体中文ToolStripMenuItem.Click
       Try
           英文ToolStripMenuItem.Checked = False
           中文ToolStripMenuItem.Checked = True
           EnglishToolStripMenuItem.Checked = False
           简体中文ToolStripMenuItem.Checked = True
           InitValue(1) = 0
           Button3.Image = My.Resources.C_tools
           If Not LFlag Then
               TreeLanguage_9100A()
           Else
               ' fr keeps its Name after Close, so the check below still sees which page was open.
               fr.Close()
               If ControlType = 9120 Then                'S型
                   TreeLanguage_9100S()
               ElseIf ControlType = 9100 Then              'A型
                   TreeLanguage_9100A()
               ElseIf ControlType = 570 Then               'MIO14
                   TreeLanguage_MIO14()
               End If
               If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                   fr = My.Forms.Frm_Calibrate_VoltCurrent
                   fr.Text = "数据校准"
                   Label1.Text = "数据校准"
                   Me.Text = InitValue(0)
                   fr.AutoScroll = True
                   fr.AutoSize = True
                   fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
                   fr.MdiParent = Me
                   fr.ControlBox = False
                   fr.WindowState = FormWindowState.Maximized
                   fr.Show()
               End If

               ' Setting SelectedNode raises AfterSelect when the selection changes, which closes
               ' fr and opens the node's page.
               TreeView1.Nodes(0).Expand()
               TreeView1.SelectedNode = TreeView1.Nodes(0)
           End If
           If tools_bool Then
               Panel3.Visible = False
               Splitter2.Visible = False
               ' The current width is saved before collapsing, so the else branch can restore it.
               Panel1_With = Panel1.Width
               Panel1.Width = 22
               Panel2.Visible = True
               Button2.Text = ">"
           Else
               Button2.Text = "<"
               Panel2.Visible = False
               Panel1.Width = Panel1_With
               Panel3.Visible = True
               Splitter2.Visible = True
           End If
           AdjustIPAddrPosition()

           '改变PLC警告字符串
           InitPLCAlarmStr()

       Catch ex As Exception
           MsgBox(ex.Message)
       End Try

   End Sub

   ''' <summary>
   ''' Same steps as the Chinese handler, with language value 1, the English tool image and English
   ''' calibration titles.
   ''' </summary>
   Private Sub 英文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 英文ToolStripMenuItem.Click, EnglishToolStripMenuItem.Click
       Try
           英文ToolStripMenuItem.Checked = True
           中文ToolStripMenuItem.Checked = False
           EnglishToolStripMenuItem.Checked = True
           简体中文ToolStripMenuItem.Checked = False
           InitValue(1) = 1
           Button3.Image = My.Resources.E_tools
           If Not LFlag Then
               TreeLanguage_9100A()
           Else
               fr.Close()
               If ControlType = 9120 Then                'S型
                   TreeLanguage_9100S()
               ElseIf ControlType = 9100 Then              'A型
                   TreeLanguage_9100A()
               ElseIf ControlType = 570 Then               'MIO14
                   TreeLanguage_MIO14()
               End If
               If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                   fr = My.Forms.Frm_Calibrate_VoltCurrent
                   fr.Text = "Data Adjust"
                   Label1.Text = "Data Adjust"
                   Me.Text = InitValue(0)
                   fr.AutoScroll = True
                   fr.AutoSize = True
                   fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
                   fr.MdiParent = Me
                   fr.ControlBox = False
                   fr.WindowState = FormWindowState.Maximized
                   fr.Show()
               End If
               TreeView1.Nodes(0).Expand()
               TreeView1.SelectedNode = TreeView1.Nodes(0)
           End If
           If tools_bool Then
               Panel3.Visible = False
               Splitter2.Visible = False
               Panel1_With = Panel1.Width
               Panel1.Width = 22
               Panel2.Visible = True
               Button2.Text = ">"
           Else
               Button2.Text = "<"
               Panel2.Visible = False
               Panel1.Width = Panel1_With
               Panel3.Visible = True
               Splitter2.Visible = True
           End If
           AdjustIPAddrPosition()

           '改变PLC警告字符串
           InitPLCAlarmStr()

       Catch ex As Exception
           MsgBox(ex.Message)
       End Try
   End Sub

   ''' <summary>
   ''' Writes the configuration as text lines "name = value", with names from GetName. First come
   ''' the file version, module software and model lines. Then 8116 numeric words from
   ''' IndataConfig_SYDETIX, 325 Chinese strings and 325 English strings, and the PLC section for
   ''' SYDETIXA and SYDETIXS. Any exception closes the file and returns False; lines already written
   ''' stay in the file.
   ''' </summary>
   Private Function SaveFile(ByVal FileName As String) As Boolean
       Dim FileNum As Integer
       Dim i As Integer = 0
       Try
           Initial_Value.Fun_Name_init()
           FileNum = FreeFile()
           FileOpen(FileNum, FileName, OpenMode.Output)
           ' ReadWriteFlag 2 is set before the Enabled toggle, so the page's EnabledChanged
           ' handlers, raised twice, see a save in progress before the file is written.
           ReadWriteFlag = 2
           fr.Enabled = False
           fr.Enabled = True
           Print(FileNum, "File version = Ver1.0.0.1" & vbCrLf)
           ' A nonzero live version from the module wins; otherwise ModuleVer, taken at the last
           ' read, is written.
           If RealTimeData(87) > 0 Then
               Print(FileNum, "Module software = v" & CStr(RealTimeData(87)) & vbCrLf)
           Else
               Print(FileNum, "Module software = v" & ModuleVer & vbCrLf)
           End If

           ' The label before " = " depends on language; OpenFile reads only the text after " = ",
           ' so files in either language load.
           If CDbl(InitValue(1)) = 0 Then
               Print(FileNum, "控制器型号" & " = " & InitValue(0) & vbCrLf)
           Else
               Print(FileNum, "Controller Type" & " = " & InitValue(0) & vbCrLf)
           End If
           i = 0
           ' Index ranges: 0 to 8115 numeric, 8116 to 8440 Chinese, 8441 to 8765 English.
           While i < 8116
               Print(FileNum, GetName(i) & " = " & CStr(IndataConfig_SYDETIX(i)) & vbCrLf)
               i = i + 1
           End While
           While i < 8441
               Print(FileNum, GetName(i) & " = " & Config_string_define_CN(i - 8116) & vbCrLf)
               i = i + 1
           End While
           While i < 8765 + 1
               ' i - 8116 - 325 is i - 8441; for example, i = 8765 gives 324, the last of the 325
               ' English strings.
               Print(FileNum, GetName(i) & " = " & Config_string_define_US(i - 8116 - 325) & vbCrLf)
               i = i + 1
           End While

           ' The PLC section is written only for SYDETIXA and SYDETIXS. Timer, counter and
           ' function keys are numbered from 1.
           If InitValue(0) = "SYDETIXA" Or InitValue(0) = "SYDETIXS" Then
               ' Marker line that OpenFile skips without reading it.
               Print(FileNum, "PLC=[PLC]" & vbCrLf)
               For i = 0 To PLC_Timer_Data.Length - 1
                   Print(FileNum, "Timer" & i + 1 & "=" & CStr(PLC_Timer_Data(i)) & vbCrLf)
               Next

               For i = 0 To PLC_Counter_Data.Length - 1
                   Print(FileNum, "Counter" & i + 1 & "=" & CStr(PLC_Counter_Data(i)) & vbCrLf)
               Next

               For i = 0 To PLC_Function_Data.Length - 1
                   Print(FileNum, "Function" & i + 1 & "=" & CStr(PLC_Function_Data(i)) & vbCrLf)
               Next

               ' The PLC logic table has PLC_Count rows; OpenFile reads back PLC_Count × 16 values
               ' row after row. For example, 3 rows give 48 PLCData lines.
               Print(FileNum, "PLC数量=" & PLC_Count & vbCrLf)
               If PLC_Count > 0 Then
                   Dim PLC_One_Array() As Byte
                   PLC_One_Array = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                   For i = 0 To PLC_One_Array.Length - 1
                       Print(FileNum, "PLCData" & i + 1 & "=" & CStr(PLC_One_Array(i)) & vbCrLf)
                   Next
               End If

           End If

           FileClose(FileNum)
           SaveFile = True
       Catch ex As Exception
           FileClose(FileNum)
           SaveFile = False
       End Try
   End Function


   Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
       ' Saves straight to the path in the box when it is longer than 5 characters and
       ' ToolStripTB4 is False; otherwise, or if that save fails, Save As is shown. A 5-character
       ' path such as "a.hgm" goes to Save As.
       If Len(ToolStripTextBox4.Text) > 5 And ToolStripTB4 = False Then
           If Not SaveFile(ToolStripTextBox4.Text) Then
               另存为ToolStripMenuItem_Click(sender, e)
           End If
       Else
           另存为ToolStripMenuItem_Click(sender, e)
       End If
   End Sub

   Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
       Dim SFD As New SaveFileDialog
       Dim c As Integer = 0
       Dim x As Integer = 0
       Dim fs As String
       With SFD
           .FileName = ""
           .Filter = "config.hgm|*.hgm"

           ' On OK the path is shown in the file box and ToolStripTB4 is cleared, so later Save
           ' clicks reuse it without asking.
           If .ShowDialog = DialogResult.OK Then
               fs = fr.Text
               ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
               ToolStripLabel4.Visible = True
               ToolStripTextBox4.Text = .FileName
               ToolStripTB4 = False
               ToolStripTextBox4.Visible = True
               If SaveFile(ToolStripTextBox4.Text) Then
                   MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))
               Else
                   MsgBox(Info(info_Text.错误))
               End If
           End If
       End With
   End Sub

   ''' <summary>
   ''' Start-up: Works loads the settings and tables (it reaches FrmMain, so it runs here and not
   ''' in the constructor), the port box is filled, the language of InitValue(1) is applied while
   ''' LFlag is still False, the saved model is chosen, and the first node is selected so that fr
   ''' is set before the first TmrMain tick.
   ''' </summary>
   Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
       ' Works runs first because everything below reads InitValue and the tables it loads.
       Works()
       ComCheck()
       Panel1_With = Panel1.Width
       ' The language handler runs while LFlag is still False, so it only builds a tree and does
       ' not touch fr.
       If InitValue(1) = 1 Then
           英文ToolStripMenuItem_Click(sender, e)
       Else
           中文ToolStripMenuItem_Click(sender, e)
       End If
       ' From here on a language switch closes and rebuilds the current page.
       LFlag = True
       ' The model last used sets ControlType, the tree and the title, so that a later language
       ' switch rebuilds the tree of that model.
       SelectModel(InitValue(0))
       ' Selecting node 0 raises AfterSelect, which opens the first page.
       TreeView1.Nodes(0).Expand()
       TreeView1.SelectedNode = TreeView1.Nodes(0)
   End Sub

   ''' <summary>
   ''' The settings are saved, the page is closed so that it writes back, and the links are
   ''' closed.
   ''' </summary>
   Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
       ' The timer is stopped first, so no tick polls while the links close.
       TmrMain.Stop()
       SaveConfig()
       ' The page is closed after SaveConfig, and before the links close.
       If Not fr Is Nothing Then fr.Close()
       If COM.IsOpen Then COM.Close()
       If Not TCPClient Is Nothing Then
           TCPClient.DisConnect()
           TCPClient = Nothing
       End If
       ' The USB link needs the Windows HID libraries; where they are missing there is nothing
       ' to close.
       Try
           USB_HID.CloseUsb()
       Catch ex As Exception
       End Try
   End Sub

   ''' <summary>
   ''' The current page is closed first: pages write back on FormClosed, and TreeViewEvents
   ''' changes the index globals the next page reads.
   ''' </summary>
   Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
       If Not fr Is Nothing Then fr.Close()
       ' Tag_treeview is set before TreeViewEvents runs, so it is already current there.
       Tag_treeview = e.Node.Tag
       TreeViewEvents(e.Node.Text)
   End Sub

   ''' <summary>
   ''' Fills the port box and the port menu, in the same order, with the serial ports, "USB" and
   ''' "TCP/IP", and selects InitValue(2) again (USB when that port is gone), which opens it.
   ''' </summary>
   Sub ComCheck()
       ' Serial ports come first, then USB and TCP/IP, so those two are always the last two
       ' indexes.
       Dim Ports As New List(Of String)(SerialPort.GetPortNames())
       Ports.Add("USB")
       Ports.Add("TCP/IP")
       ' Clearing the items resets the selection to -1, so the assignment below always raises
       ' SelectedIndexChanged and reopens the link.
       ToolStripSplitButton1.Items.Clear()
       端口UToolStripMenuItem.DropDownItems.Clear()
       For Each p As String In Ports
           ToolStripSplitButton1.Items.Add(p)
           端口UToolStripMenuItem.DropDownItems.Add(p)
       Next
       If Ports.Contains(InitValue(2)) Then
           ToolStripSplitButton1.SelectedIndex = Ports.IndexOf(InitValue(2))
       Else
           ToolStripSplitButton1.SelectedIndex = Ports.IndexOf("USB")
       End If
   End Sub

   ''' <summary>
   ''' The module address box sets the Modbus slave address of the serial link (1 to 247);
   ''' other text leaves ModAddr as it was.
   ''' </summary>
   Private Sub ToolStripTextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox3.TextChanged
       ' Val reads leading digits, so "12a" gives address 12, while "0" or "300" are ignored.
       If Val(ToolStripTextBox3.Text) >= 1 And Val(ToolStripTextBox3.Text) <= 247 Then
           ModAddr = Val(ToolStripTextBox3.Text)
       End If
   End Sub

   ''' <summary>
   ''' The Module menu switches the model (after a read from the module, or by hand) without
   ''' touching the configuration tables.
   ''' </summary>
   Private Sub ModuleMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMC9000AMenuItem.Click, HMC9000SMenuItem.Click, MIO14MenuItem.Click
       ' Exactly one model item is checked: the one that sent the click.
       HMC9000AMenuItem.Checked = sender Is HMC9000AMenuItem
       HMC9000SMenuItem.Checked = sender Is HMC9000SMenuItem
       MIO14MenuItem.Checked = sender Is MIO14MenuItem
       If sender Is HMC9000SMenuItem Then
           InitValue(0) = "SYDETIXS"
           ControlType = 9120
           TreeLanguage_9100S()
       ElseIf sender Is MIO14MenuItem Then
           InitValue(0) = "MIO14"
           ControlType = 570
           TreeLanguage_MIO14()
       Else
           InitValue(0) = "SYDETIXA"
           ControlType = 9100
           TreeLanguage_9100A()
       End If
       ' The title shows the model name.
       Me.Text = InitValue(0)
   End Sub

   ''' <summary>
   ''' Switches to the model named as InitValue(0) names it; any other name means SYDETIXA.
   ''' </summary>
   Private Sub SelectModel(ByVal Name As String)
       If Name = "SYDETIXS" Then
           ModuleMenuItem_Click(HMC9000SMenuItem, EventArgs.Empty)
       ElseIf Name = "MIO14" Then
           ModuleMenuItem_Click(MIO14MenuItem, EventArgs.Empty)
       Else
           ModuleMenuItem_Click(HMC9000AMenuItem, EventArgs.Empty)
       End If
   End Sub

   ''' <summary>
   ''' Only .hgm files are offered; OpenFile does the reading and checks.
   ''' </summary>
   Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
       Dim OFD As New OpenFileDialog
       OFD.Filter = "config.hgm|*.hgm"
       If OFD.ShowDialog = DialogResult.OK Then OpenFile(OFD.FileName)
   End Sub

   ''' <summary>
   ''' Reads a configuration file back as SaveFile writes it: the header (file version, module
   ''' software, model), the 8116 numeric words, the 325 Chinese and 325 English strings, and for
   ''' SYDETIXA and SYDETIXS the PLC section. The model switches as the Module menu does, and the
   ''' page shown reloads.
   ''' </summary>
   Private Function OpenFile(ByVal FileName As String) As Boolean
       Dim FileNum As Integer
       Dim i As Integer
       Dim line As String
       ' Numeric lines hold their value after the last "=".
       Dim Num = Function(s As String) Val(Mid(s, InStrRev(s, "=") + 1))
       If Not File.Exists(FileName) Then
           MsgBox(Info(info_Text.文件不存在), MsgBoxStyle.Exclamation, Info(info_Text.错误))
           Return False
       End If
       Try
           ' Names are set up as in SaveFile, because the string lines are cut by name length.
           Initial_Value.Fun_Name_init()
           FileNum = FreeFile()
           FileOpen(FileNum, FileName, OpenMode.Input)
           line = LineInput(FileNum)
           ' The first line must start "File version = Ver"; otherwise the file is rejected before
           ' anything changes.
           If Not line.StartsWith("File version = Ver") Then
               FileClose(FileNum)
               MsgBox(Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(info_Text.错误))
               Return False
           End If
           FileVer = Val(Replace(Mid(line, 19), ".", ""))
           ' The prefix "Module software = v" is 19 characters, so the version text starts at 20.
           ModuleVer = Mid(LineInput(FileNum), 20)
           line = LineInput(FileNum)
           ' The model switches before the PLC check below, so that check sees the file's model.
           ' An unknown name becomes SYDETIXA.
           SelectModel(Mid(line, InStr(line, " = ") + 3))
           ' Names are not checked; the lines must come in the order SaveFile writes them.
           For i = 0 To 8115
               IndataConfig_SYDETIX(i) = Num(LineInput(FileNum))
           Next
           ' String lines are "name = text"; the text keeps its spaces.
           For i = 8116 To 8765
               ' The value starts after "name = ", found by the length of GetName(i), so a name
               ' that differs from the saved one cuts the text in the wrong place.
               line = Mid(LineInput(FileNum), Len(GetName(i) & " = ") + 1)
               If i < 8441 Then
                   Config_string_define_CN(i - 8116) = line
               Else
                   ' i - 8441 maps 8441 to 8765 onto 0 to 324.
                   Config_string_define_US(i - 8441) = line
               End If
           Next
           String_To_Config()
           If InitValue(0) = "SYDETIXA" Or InitValue(0) = "SYDETIXS" Then
               ' Skips the "PLC=[PLC]" marker line.
               LineInput(FileNum)
               For i = 0 To PLC_Timer_Data.Length - 1
                   PLC_Timer_Data(i) = Num(LineInput(FileNum))
               Next
               For i = 0 To PLC_Counter_Data.Length - 1
                   PLC_Counter_Data(i) = Num(LineInput(FileNum))
               Next
               For i = 0 To PLC_Function_Data.Length - 1
                   PLC_Function_Data(i) = Num(LineInput(FileNum))
               Next
               PLC_Count = Num(LineInput(FileNum))
               ' ReDim clears the 800×16 table, so rows at and beyond PLC_Count read as zero.
               ReDim PLC_Logic_Data(799, 15)
               For i = 0 To PLC_Count * 16 - 1
                   ' For example, i = 17 fills row 1, column 1.
                   PLC_Logic_Data(i \ 16, i Mod 16) = Num(LineInput(FileNum))
               Next
           End If
           FileClose(FileNum)
       Catch ex As Exception
           ' On a short or broken file the message is shown and False returned; values read before
           ' the failure stay in the tables.
           FileClose(FileNum)
           MsgBox(Info(info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Info(info_Text.错误))
           Return False
       End Try
       ' ReadWriteFlag 1 with the Enabled toggle lets the shown page pick up the loaded values.
       ReadWriteFlag = 1
       fr.Enabled = False
       fr.Enabled = True
       ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
       ToolStripLabel4.Visible = True
       ToolStripTextBox4.Text = FileName
       ToolStripTextBox4.Visible = True
       ' ToolStripTB4 is cleared, so Save writes back to this file.
       ToolStripTB4 = False
       Return True
   End Function

   Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
       Close()
   End Sub

   Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
       ' The version shown is SoftwareNumber.
       MsgBox("SYDETIX  V" & SoftwareNumber, MsgBoxStyle.Information, Info(info_Text.关于))
   End Sub

   Private Sub 操作权限ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
       InPW.ShowDialog()
   End Sub

End Class
