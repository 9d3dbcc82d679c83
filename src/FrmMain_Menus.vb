Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by GetPage: True when the request or the read throws, False once the page has been read
    ''' to its end or up to the line that gave a version. 在线更新ToolStripMenuItem_Click tests it right
    ''' after the call, because on failure GetPage still returns whatever text it last held.
    ''' </summary>
    Dim NetErr As Boolean

    ''' <summary>
    ''' Menu, toolbar and label controls that AdjustIPAddrPosition retitles for the chosen language;
    ''' WithEvents lets Handles clauses, such as those on the 在线更新 and 打印 items, bind their Click
    ''' events.
    ''' </summary>
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 连接EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选项TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 模块MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 操作权限ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 在线更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BRToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents 语言LToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HMC9000AMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents HMC9000AMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' Asks for confirmation first: only OK sets CancelFlag to 0, and Cancel leaves it unchanged.
    ''' Application.DoEvents then processes pending window messages before the handler returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MsgBox(Common.Info(ParaSet.Info_Text.确定要取消), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(ParaSet.Info_Text.警告)) = MsgBoxResult.Ok Then
            CancelFlag = 0
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Checks for a newer release: fetches the download page through GetPage, reduces both version
    ''' strings to digits and compares them as numbers, then offers to open the download. Messages
    ''' are Chinese when InitValue(1) is 0 and English when it is 1; for any other value this
    ''' handler shows no version message.
    ''' </summary>
    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        Dim temp_Version As String
        Dim w_Version_Num As String
        Dim result As Microsoft.VisualBasic.MsgBoxResult
        Dim current_Version As String = My.Application.Info.Version.ToString
        If My.Computer.Network.IsAvailable Then
            w_Version_Num = GetPage("http://www.downloads.example/ziliao.html")
            temp_Version = current_Version.Replace(".", "")
            ' Tested before the length check, because a failed request can still leave a partial
            ' value in w_Version_Num.
            If NetErr Then
                MsgBox(Common.Info(ParaSet.Info_Text.网络检测失败))
                Exit Sub
            End If
            ' An empty result means the page was read but no line yielded a version, so the
            ' message asks for the software to be added rather than reporting a network error.
            If Len(w_Version_Num) = 0 Then
                If Define.InitValue(1) = 0 Then
                    MsgBox("该型号控制器的测试软件尚未上传," & vbCrLf & "请通知厂商添加!")
                ElseIf Define.InitValue(1) = 1 Then
                    MsgBox("Doesn't upload this type of module's test soft," & vbCrLf & "and please inform vendors to add!")
                End If
            Else
                If (Val(temp_Version) < Val(w_Version_Num.Substring(1, Len(w_Version_Num) - 1))) Then
                    If (Define.InitValue(1) = 0) Then
                        result = MsgBox("当前版本:V" + temp_Version + Chr(13) + Chr(10) + "最新版本:" + w_Version_Num + Chr(13) + Chr(10) + "您确定要更新吗?", MsgBoxStyle.OkCancel)
                    ElseIf (Define.InitValue(1) = 1) Then
                        result = MsgBox("Current Version:V" + temp_Version + Chr(13) + Chr(10) + "Latest Version:" + w_Version_Num + Chr(13) + Chr(10) + "Are you sure you want to update it?", MsgBoxStyle.OkCancel)
                    End If
                    ' When InitValue(1) is neither 0 nor 1, result keeps its default of 0, which
                    ' is neither Ok nor Cancel, so nothing is opened.
                    If result = MsgBoxResult.Ok Then
                        ' The version taken from the page is percent-encoded with
                        ' Uri.EscapeDataString before it is joined into the download address.
                        ' Shell starts explorer.exe with that address and, with Wait set to False,
                        ' returns at once.
                        Call Shell("explorer.exe http://www.downloads.example/soft/shuomingshu/HMC9000" & Uri.EscapeDataString(w_Version_Num) & ".rar", AppWinStyle.MinimizedFocus, False, -1)
                    ElseIf result = MsgBoxResult.Cancel Then

                    End If
                Else
                    ' Reached when the page's version is not greater; the message shows the page's
                    ' version string as it was read, including its first character.
                    If Define.InitValue(1) = 0 Then
                        MsgBox("当前版本:" & w_Version_Num + Chr(13) + Chr(10) + "您的测试软件已经是最新版本!")
                    ElseIf Define.InitValue(1) = 1 Then
                        MsgBox("Current Version:" & w_Version_Num + Chr(13) + Chr(10) + "Your test software is the latest version!")
                    End If

                End If
            End If
        Else
            ' No network and a failed request give the same message.
            MsgBox(Common.Info(ParaSet.Info_Text.网络检测失败))
        End If
    End Sub

    ''' <summary>
    ''' Downloads WebUrl, decodes it as GB2312 and scans it line by line for the first regex match;
    ''' the fixed prefix and the trailing .rar plus quote are cut off, so the captured middle is
    ''' returned. Every path returns the current sLine, and NetErr records whether an exception
    ''' ended the attempt.
    ''' </summary>
    Public Function GetPage(ByVal WebUrl As String) As String
        Dim Url As String = WebUrl
        Dim objUrl As New System.Uri(Url)
        ' The lazy (.*?) capture takes the shortest text up to the first .rar followed by a quote,
        ' so a line that holds two such links gives the first one.
        Dim pattern As String = "soft/shuomingshu/HMC9000(.*?).rar" & Chr(34)
        Dim heading As String = "soft/shuomingshu/HMC9000"
        Dim objRegExp As New System.Text.RegularExpressions.Regex(pattern, RegexOptions.Multiline)
        Dim objReq As System.Net.HttpWebRequest
        Dim objResp As System.Net.HttpWebResponse = Nothing
        Dim objReader As System.IO.StreamReader
        Dim sLine As String = ""
        Try
            objReq = System.Net.WebRequest.Create(objUrl)
            objReq.Method = "GET"
            objReq.KeepAlive = False
            ' GetResponse throws for an unreachable host or an HTTP error status, which sends
            ' control to the Catch with NetErr set.
            objResp = objReq.GetResponse
            objReader = New StreamReader(objResp.GetResponseStream(), System.Text.Encoding.GetEncoding("GB2312"))
            Do While Not objReader.EndOfStream
                sLine = objReader.ReadLine()
                ' A line without a match clears sLine, so if the loop ends without Exit Do the
                ' result is empty unless the last line itself matched.
                If objRegExp.IsMatch(sLine) Then
                    sLine = objRegExp.Match(sLine).Value
                    If sLine.Contains(".rar" & Chr(34)) Then
                        ' Both Replace calls remove every occurrence; because the match starts
                        ' with heading and ends with .rar and a quote, what remains is the
                        ' captured text, for example V1006.
                        sLine = sLine.Replace(heading, "")
                        sLine = sLine.Replace(".rar" & Chr(34), "")
                        Exit Do
                    End If
                Else
                    sLine = ""
                End If
            Loop
            ' Set only after the loop finishes without an exception.
            NetErr = False
            Return sLine
        Catch ex As Exception
            NetErr = True
            Return sLine
        Finally
            ' The Finally block runs on both Return paths and closes the response when one was
            ' obtained; GetResponse can throw before objResp is assigned, hence the Nothing check.
            If objResp IsNot Nothing Then
                objResp.Close()
            End If
        End Try
    End Function

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Call Fun_Name_init()
        ' The configuration goes to PrintConfigTemp.hgm as Save writes it, and pd_PrintPage prints
        ' that file on the default printer.
        If Not SaveFile(Application.StartupPath + "\PrintConfigTemp.hgm") Then
            ' If the temporary file cannot be written, printing stops here, before any
            ' PrintDocument is created.
            MsgBox(Info(info_Text.打印发生错误), MsgBoxStyle.Exclamation, Info(info_Text.错误))
            Exit Sub
        End If
        ' printFont and PageNum are fields shared with pd_PrintPage: the font sets the line height
        ' there, and a PageNum of 0 tells the first PrintPage call to open the temporary file.
        printFont = New Font("Arial", 9)
        PageNum = 0
        Dim pd As New PrintDocument
        AddHandler pd.PrintPage, AddressOf pd_PrintPage
        Try
            ' Print raises PrintPage once per page until the handler sets HasMorePages to False;
            ' an exception from the page handler, such as a missing temporary file, reaches the
            ' Catch below and is shown with its message.
            pd.Print()
            MsgBox(Info(info_Text.打印完毕), MsgBoxStyle.Information, Info(info_Text.提示))
        Catch ex As Exception
            MsgBox(Info(info_Text.打印发生错误) & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Info(info_Text.错误))
        End Try
    End Sub

    ''' <summary>
    ''' Kept open by pd_PrintPage across pages, so each page continues reading where the previous
    ''' one stopped; it is closed when the last page is printed.
    ''' </summary>
    Private printFont As Font
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' Number of the page being printed; 0 means no print job is under way.
    ''' </summary>
    Private PageNum As Integer
    ''' <summary>
    ''' Prints the temporary configuration file in two columns per page. Shiyechar is the number of
    ''' lines per page, twice the number of font-height lines that fit in the margin height; the
    ''' first half goes down the left column and the second half down a column starting at half the
    ''' margin width. The title and page count are drawn only when InitValue(1) is 0.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim lineChar As Integer
        Dim yPos As Single
        Dim leftMargin As Single
        Dim topMargin As Single
        Dim line As String
        Dim Shiyechar As UInteger = 0
        Dim pagenumber As UInteger

        '每页开始的行数
        lineChar = 0

        '开始坐标
        '页面起始横坐标，由左边界得到
        leftMargin = ev.MarginBounds.Left
        '页面起始纵坐标，由上边界得到
        topMargin = ev.MarginBounds.Top
        line = Nothing

        ' Only the first page opens the reader; later calls reuse streamToPrint, since pd.Print
        ' calls this handler for consecutive pages in order.
        If (PageNum = 0) Then
            streamToPrint = New StreamReader(Application.StartupPath + "\PrintConfigTemp.hgm", Encoding.Default)
        End If

        '每页行数
        Shiyechar = 2 * CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics))

        '求页数 
        If (InitValue(0) = "SYDETIXA") Then
            ' Worked example: with a margin height of 900 and a font height of 15, 60 lines fit,
            ' so Shiyechar is 120. -Int(-N / Shiyechar) rounds N / Shiyechar up: with 40 it gives
            ' -Int(-0.33) = 1. The result only feeds the page count text in the header.
            pagenumber = -Int(Val(-3639) / Shiyechar)
        Else
            pagenumber = -Int(Val(-40) / Shiyechar)
        End If

        '页头
        '中文
        PageNum = PageNum + 1
        ' PageNum was raised just above, so the first page shows 1. The titles are drawn at a
        ' fixed y of 10, not relative to the margins.
        If (InitValue(1) = 0) Then
            If (InitValue(0) = "SYDETIXA") Then
                ev.Graphics.DrawString("SYDETIXA模块配置清单", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            ElseIf (InitValue(0) = "SYDETIXS") Then
                ev.Graphics.DrawString("SYDETIXS模块配置清单", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            Else

                ev.Graphics.DrawString("RPU560模块配置清单", New Font("Arial", 14), Brushes.Black, leftMargin, 10, New StringFormat())
            End If

            '页码
            ev.Graphics.DrawString("第" & PageNum & "页" & "  共" & pagenumber & "页", New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat())
        End If

        '循环，开始打印
        While (lineChar < Shiyechar)
            '读取流文件中的一行，放入字符串line中
            line = streamToPrint.ReadLine()

            '如果读完了，则跳出循环体，结束打印
            If (line Is Nothing) Then
                ' A Nothing from ReadLine means the file ended mid-page; the remaining rows of the
                ' page stay empty.
                Exit While
            End If

            If (lineChar < Shiyechar / 2) Then '在打印第一列
                '本行的纵坐标
                yPos = topMargin + (lineChar * printFont.GetHeight(ev.Graphics))
                '绘制一行（str）
                ev.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin, yPos, New StringFormat())
            Else '开始打印第二列
                '临时纵坐标
                yPos = (topMargin + ((lineChar - (Shiyechar / 2)) * printFont.GetHeight(ev.Graphics)))
                '绘制一行（str）
                ev.Graphics.DrawString(line, printFont, Brushes.Black, leftMargin + ev.MarginBounds.Width / 2, yPos, New StringFormat())
            End If
            '行号递加
            lineChar = lineChar + 1

        End While

        '如果没到流文件的流的末尾，则还有页要打印
        If (streamToPrint.EndOfStream() = False) Then
            ' EndOfStream is tested after the page is filled, so a file that ends exactly at a
            ' page boundary produces no blank extra page.
            ev.HasMorePages = True
        Else '已读完，恢复页码设置
            ev.HasMorePages = False
            ' Resetting PageNum and closing the reader leave the state ready for the next print
            ' command.
            PageNum = 0
            streamToPrint.Close()
        End If

    End Sub
    ''' <summary>
    ''' Collapses or restores the tool panel, with tools_bool as the mode flag. Collapsing first
    ''' stores Panel1's width in Panel1_With and narrows it to 22 pixels; restoring puts the stored
    ''' width back. tools_bool is flipped only at the end, after the branch has read it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not tools_bool Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
            Me.Button2.Text = ">"
        Else
            Me.Button2.Text = "<"
            Me.Panel2.Visible = False
            Me.Panel1.Width = Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
        tools_bool = Not tools_bool
    End Sub

    ''' <summary>
    ''' Toggles by Panel3's visibility rather than by tools_bool, and leaves both tools_bool and
    ''' Button2's text unchanged.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Me.Panel3.Visible Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        Else
            Me.Panel2.Visible = True
            Me.Panel1.Width = Panel1_With
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Only in collapsed mode: hovering opens the panel to the stored width for the moment, and
    ''' Label1_Click folds it back.
    ''' </summary>
    Private Sub Button3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseEnter
        If tools_bool Then
            Me.Panel1.Width = Panel1_With
            Me.Panel2.Visible = True
            Me.Panel3.Visible = True
            Me.Splitter2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps Panel1_With equal to the width chosen by dragging, so a later restore returns to it.
    ''' </summary>
    Private Sub Splitter2_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles Splitter2.SplitterMoved
        Panel1_With = Panel1.Width
    End Sub
    ''' <summary>
    ''' Folds the panel back only in collapsed mode while the panel is open, pairing with
    ''' Button3_MouseEnter.
    ''' </summary>
    Public Sub Label1_Click() Handles Label1.Click
        If tools_bool And Me.Panel3.Visible Then
            Me.Panel3.Visible = False
            Me.Splitter2.Visible = False
            Panel1_With = Panel1.Width
            Me.Panel1.Width = 22
            Me.Panel2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a new configuration after confirmation. The model name goes to InitValue(0) and the
    ''' title, the tree is rebuilt, ControlType is set to 9100, the value TreeLanguage_9100A gives
    ''' SelectType, the defaults are copied into IndataConfig_SYDETIX and the PLC tables are
    ''' cleared.
    ''' </summary>
    Private Sub HMC9000ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HMC9000AMenuItem1.Click, HMC9000AMenuItem2.Click
        If MsgBox(Common.Info(ParaSet.Info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(ParaSet.Info_Text.警告)) = MsgBoxResult.Ok Then
            Dim mpname As String = ""
            Dim menuItem As ToolStripMenuItem = sender
            Dim x As String
            x = menuItem.Name
            ' Both menu entries share this path; a sender with another Name skips the Select Case
            ' but still runs the steps below.
            Select Case x
                Case "HMC9000AMenuItem1", "HMC9000AMenuItem2"
                    mpname = "SYDETIXA"
                    InitValue(0) = mpname
                    Me.Text = mpname
                    TreeLanguage_9100A()
                    ControlType = 9100
            End Select

            ' InitConfig_Init runs before String_To_Config and the CopyTo, so the defaults exist
            ' before they are copied; CopyTo requires IndataConfig_SYDETIX to be at least as long
            ' as InitConfig_SYDETIX.
            InitConfig_Init()
            String_To_Config(False)

            InitConfig_SYDETIX.CopyTo(IndataConfig_SYDETIX, 0)

            ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True
            ' A new configuration has no file, so the file name box and its label are hidden and
            ' the box is cleared.
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            ' The tree must already be rebuilt at this point, since Nodes(0) is the new
            ' configuration root.
            Me.TreeView1.Nodes(0).Expand()
            Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)
            ' ReDim without Preserve gives fresh zeroed arrays: 800 logic rows of 16 entries, 40
            ' timers, 40 counters and 440 function entries, since the bounds are upper indices.
            ReDim PLC_Logic_Data(799, 15)
            ReDim PLC_Timer_Data(39)
            ReDim PLC_Counter_Data(39)
            ReDim PLC_Function_Data(439)
            ' The PLC count and the file and module version fields are reset along with the
            ' tables.
            PLC_Count = 0
            FileVer = FileVerNum
            ModuleVer = 0
        End If
    End Sub
    ''' <summary>
    ''' Same flow for MIO14 with its own tree, ControlType 570 and arrays; here the defaults are
    ''' copied into IndataConfig_MIO14 first and Config_To_String runs after the copy, where the
    ''' SYDETIX handlers call String_To_Config before it.
    ''' </summary>
    Private Sub MIO14ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MIO14ToolStripMenuItem.Click, MIO14ToolStripMenuItem1.Click
        If MsgBox(Common.Info(ParaSet.Info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(ParaSet.Info_Text.警告)) = MsgBoxResult.Ok Then
            Dim mpname As String = ""
            Dim menuItem As ToolStripMenuItem = sender

            mpname = "MIO14"
            InitValue(0) = mpname
            Me.Text = mpname
            TreeLanguage_MIO14()
            ControlType = 570
            Initial_Value.InitConfig_Init()
            InitConfig_MIO14.CopyTo(IndataConfig_MIO14, 0)
            Config_To_String(False)
            ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Me.TreeView1.Nodes(0).Expand()
            Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)
            ReDim PLC_Logic_Data(799, 15)
            ReDim PLC_Timer_Data(39)
            ReDim PLC_Counter_Data(39)
            ReDim PLC_Function_Data(439)
            PLC_Count = 0
            FileVer = FileVerNum
            ModuleVer = 0
        End If
    End Sub
    ''' <summary>
    ''' Sets IpAddr1's position and the texts of the menus and toolbar for the language in
    ''' InitValue(1). Only 0 takes the Chinese branch; any other value gets the English texts. Both
    ''' branches set the same controls, so a control added to one list has to be added to the other.
    ''' </summary>
    Private Sub AdjustIPAddrPosition()
        Const EnglishIpAddrPos As Integer = 360
        Const ChineseIpAddrPos As Integer = 330

        If (InitValue(1) = 0) Then
            IpAddr1.Left = ChineseIpAddrPos
            AboutToolStripMenuItem.Text = "关于(&A) ..."
            BRToolStripMenuItem1.Text = "波特率(&B)"
            Button1.Text = "取消"
            ContentsToolStripMenuItem.Text = "目录"
            ExitToolStripMenuItem.Text = "退出(&X)"
            FileMenu.Text = "文件(&F)"
            HelpMenu.Text = "帮助(&H)"
            Label2.Text = "工具箱"
            NewToolStripMenuItem.Text = "新建(&N)"
            OpenToolStripButton.Text = "打开"
            OpenToolStripMenuItem.Text = "打开(&O)"
            SaveToolStripButton.Text = "保存"
            SaveToolStripMenuItem.Text = "保存(&S)"
            ToolStripButton7.Text = "刷新端口"
            ToolStripButton8.Text = "写配置(&W)"
            ToolStripButton9.Text = "读配置(&R)"
            ToolStripLabel3.Text = "模块地址"
            ToolStripLabel4.Text = "配置文件"
            ToolStripLabel5.Text = "端口"
            ToolStripSplitButton2.Text = "新建"
            ToolStripStatusLabel1.Text = "通讯状态"
            ToolStripStatusLabel2.Text = "未连接"
            ToolStripStatusLabel6.Text = "警 告   "
            操作权限ToolStripMenuItem.Text = "操作权限"
            打印PToolStripMenuItem.Text = "打印(&P)"
            读取配置RToolStripMenuItem.Text = "读取配置(&R)"
            端口UToolStripMenuItem.Text = "端口(&U)"
            连接EToolStripMenuItem.Text = "连接(&E)"
            另存为ToolStripMenuItem.Text = "另存为(&A)"
            模块MToolStripMenuItem.Text = "模块(&M)"
            写入配置WToolStripMenuItem.Text = "写入配置(&W)"
            选项TToolStripMenuItem.Text = "选项(&O)"
            英文ToolStripMenuItem.Text = "English"
            语言LToolStripMenuItem.Text = "语言/Language(&L)"
            语言ToolStripMenuItem.Text = "语言"
            在线更新ToolStripMenuItem.Text = "在线更新"
            中文ToolStripMenuItem.Text = "简体中文"

        Else
            IpAddr1.Left = EnglishIpAddrPos
            AboutToolStripMenuItem.Text = "&About ..."
            BRToolStripMenuItem1.Text = "&Baud Rate"
            Button1.Text = "Cancel"
            ContentsToolStripMenuItem.Text = "&Content"
            ExitToolStripMenuItem.Text = "&Exit"
            FileMenu.Text = "&File"
            HelpMenu.Text = "&Help"
            Label2.Text = "Tools"
            NewToolStripMenuItem.Text = "&New"
            OpenToolStripButton.Text = "Open"
            OpenToolStripMenuItem.Text = "&Open"
            SaveToolStripButton.Text = "Save"
            SaveToolStripMenuItem.Text = "&Save"
            ToolStripButton7.Text = "Refurbish COM"
            ToolStripButton8.Text = "Write Config(&W)"
            ToolStripButton9.Text = "Read Config(&R)"
            ToolStripLabel3.Text = "Module Addr:"
            ToolStripLabel4.Text = "Config File:"
            ToolStripLabel5.Text = "COM"
            ToolStripSplitButton2.Text = "New"
            ToolStripStatusLabel1.Text = "COM State"
            ToolStripStatusLabel2.Text = "COM Err"
            ToolStripStatusLabel6.Text = "Warning"

            操作权限ToolStripMenuItem.Text = "&Operate Password"
            打印PToolStripMenuItem.Text = "&Print"
            读取配置RToolStripMenuItem.Text = "&Read Config"
            端口UToolStripMenuItem.Text = "&COM"
            连接EToolStripMenuItem.Text = "&Connection"
            另存为ToolStripMenuItem.Text = "Save As(&A)"
            模块MToolStripMenuItem.Text = "&Module"
            写入配置WToolStripMenuItem.Text = "&Write Config"
            选项TToolStripMenuItem.Text = "&Option"
            英文ToolStripMenuItem.Text = "&English"
            语言ToolStripMenuItem.Text = "&Language"
            在线更新ToolStripMenuItem.Text = "&Online Update"
            中文ToolStripMenuItem.Text = "Chinese"

        End If
        ' Top is the same for both languages; only Left differs.
        IpAddr1.Top = 26
    End Sub

    ''' <summary>
    ''' Same flow as the SYDETIXA handler, but with the S tree; ControlType 9120 equals the
    ''' SelectType that TreeLanguage_9100S sets, and the same InitConfig_SYDETIX defaults are
    ''' loaded.
    ''' </summary>
    Private Sub SYDETIXSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SYDETIXSToolStripMenuItem.Click, SYDETIXSToolStripMenuItem1.Click
        If MsgBox(Common.Info(ParaSet.Info_Text.新建), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, Common.Info(ParaSet.Info_Text.警告)) = MsgBoxResult.Ok Then
            Dim mpname As String = ""

            Dim menuItem As ToolStripMenuItem = sender

            mpname = "SYDETIXS"
            InitValue(0) = mpname
            Me.Text = mpname

            TreeLanguage_9100S()
            ControlType = 9120

            Initial_Value.InitConfig_Init()
            String_To_Config(False)

            InitConfig_SYDETIX.CopyTo(IndataConfig_SYDETIX, 0)

            ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            Me.ToolStripTextBox4.Text = ""
            Me.TreeView1.Nodes(0).Expand()
            Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0)
            ReDim PLC_Logic_Data(799, 15)
            ReDim PLC_Timer_Data(39)
            ReDim PLC_Counter_Data(39)
            ReDim PLC_Function_Data(439)
            PLC_Count = 0
            FileVer = FileVerNum
            ModuleVer = 0
        End If
    End Sub

End Class
