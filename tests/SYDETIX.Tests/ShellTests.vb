Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the main window (FrmMain's default instance, as the modules reach it) through its own
''' handlers; ProgramState answers the dialogs they open.
''' </summary>
Public Class ShellTests
    Inherits ProgramState

    Public Sub New()
        Main()
    End Sub

    Private Declare Function open Lib "libc" (ByVal Path As String, ByVal Flags As Integer) As Integer
    Private Declare Function dup Lib "libc" (ByVal Fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal Fd As Integer, ByVal Fd2 As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal Fd As Integer) As Integer

    <Fact>
    Public Sub StartFillsThePortsAndOpensTheFirstPageInsideTheWindow()
        Dim Box = Main.ToolStripSplitButton1.Items.Cast(Of String).ToArray()
        Dim Menu = Main.端口UToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
        Assert.Equal(Box, Menu)
        Assert.Equal({"USB", "TCP/IP"}, Box.Skip(Box.Length - 2))
        Assert.Equal(3, Main.TreeView1.Nodes.Count)
        Assert.Same(Main, Main.fr.MdiParent)
        Assert.True(Main.fr.Visible)
        Assert.Equal(1, ModAddr)
    End Sub

    <Fact>
    Public Sub ChoosingANodeClosesThePageAndOpensItsOwn()
        Dim Before As Form = Main.fr
        Dim Node = Main.TreeView1.Nodes(0).Nodes(1)
        Main.TreeView1.SelectedNode = Node
        Assert.True(Before.IsDisposed)
        Assert.Equal(&H100000, Tag_treeview)
        Assert.Equal("Frm_StateDelay", Main.fr.Name)
        Assert.Equal(Node.Text, Main.fr.Text)
        Assert.Equal(Node.Text, Main.Label1.Text)
        Assert.Same(Main, Main.fr.MdiParent)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
    End Sub

    <Fact>
    Public Sub LanguageSwitchRebuildsTheTreeAndTexts()
        Main.EnglishToolStripMenuItem.PerformClick()
        Try
            Assert.Equal("1", InitValue(1))
            Assert.True(Main.英文ToolStripMenuItem.Checked And Not Main.中文ToolStripMenuItem.Checked)
            Assert.Equal("&File", Main.FileMenu.Text)
            Assert.Equal("Edit Config", Main.TreeView1.Nodes(0).Text)
            ' The A tree keeps DOUT16 as its first extension group.
            Assert.Equal("DOUT16 Module", Main.TreeView1.Nodes(0).Nodes(9).Nodes(0).Text)
            Assert.True(Main.fr.Visible)
        Finally
            Main.简体中文ToolStripMenuItem.PerformClick()
        End Try
        Assert.Equal("模块配置", Main.TreeView1.Nodes(0).Text)
        Assert.Equal("文件(&F)", Main.FileMenu.Text)
    End Sub

    <Fact>
    Public Sub ModuleMenuSwitchesTheModelAndKeepsTheConfiguration()
        IndataConfig_SYDETIX(100) = 4321
        Main.HMC9000SMenuItem.PerformClick()
        Assert.Equal(9120, ControlType)
        Assert.Equal("SYDETIXS", InitValue(0))
        Assert.True(Main.HMC9000SMenuItem.Checked And Not Main.HMC9000AMenuItem.Checked)
        ' The S tree keeps all seven extension groups and holds the safety page.
        Assert.Equal(7, Main.TreeView1.Nodes(0).Nodes(9).Nodes.Count)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(2).Nodes(5)
        Assert.Equal("Frm_Engine_Safety", Main.fr.Name)
        Main.MIO14MenuItem.PerformClick()
        Assert.Equal(570, ControlType)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(1).Nodes(0)
        Assert.Equal("Frm_RPU560_Data", Main.fr.Name)
        Assert.Equal(4321, IndataConfig_SYDETIX(100))
    End Sub

    ' New MIO14 must set ControlType, or the next language switch rebuilds the old model's tree.
    <Fact>
    Public Sub NewMio14IsTheModelALanguageSwitchRebuilds()
        Main.HMC9000AMenuItem.PerformClick()
        Main.MIO14ToolStripMenuItem.PerformClick()
        Main.EnglishToolStripMenuItem.PerformClick()
        Assert.Equal(570, ControlType)
        Assert.Equal({"Module", "Sensor 1", "Sensor 2"}, Main.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    ' New SYDETIXS, then New SYDETIXA: the model and the factory table, shown on the page, and an
    ' empty PLC program.
    <Fact>
    Public Sub NewStartsTheModelOnTheFactoryTableAndNoPlcProgram()
        Dim Factory As UShort = InitConfig_SYDETIX(118)
        For Each Model In {New With {.Item = Main.SYDETIXSToolStripMenuItem, .Type = 9120}, New With {.Item = Main.HMC9000AMenuItem1, .Type = 9100}}
            Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(0)
            All(Of NumericUpDown)(Main.fr)(0).Value = Factory + 1
            PLC_Count = 2
            PLC_Logic_Data(1, 15) = 9
            PLC_Function_Data(439) = 9
            Model.Item.PerformClick()
            Assert.Equal(Model.Type, ControlType)
            Assert.Equal(Factory, IndataConfig_SYDETIX(118))
            Assert.Equal(Factory, All(Of NumericUpDown)(Main.fr)(0).Value)
            Assert.Equal(0, PLC_Count)
            Assert.Equal(0, PLC_Logic_Data(1, 15))
            Assert.Equal(0, PLC_Function_Data(439))
        Next
    End Sub

    ' Read Config from its button, on a module the user had taken for an SYDETIXA: after the
    ' confirmation the timer runs steps 4 and 5, which read the module into the page and switch to
    ' its model.
    <Fact>
    Public Sub ReadConfigFromItsButtonShowsTheModuleAndItsModel()
        Connect("--model 9120", "5700: 7" & vbLf & "us 32 = Oil pressure" & vbLf)
        Main.TmrMain.Start()
        WaitFor(Function() Main.ToolStripButton9.Enabled)
        Main.HMC9000AMenuItem.PerformClick()
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(0)
        Main.ToolStripButton9.PerformClick()
        WaitFor(Function() Said.Contains(Info(info_Text.读取配置完成)))
        Main.TmrMain.Stop()
        Assert.Equal(7, IndataConfig_SYDETIX(118))
        Assert.Equal(7D, All(Of NumericUpDown)(Main.fr)(0).Value)
        Assert.Equal("Oil pressure", Config_string_define_US(32))
        Assert.Equal("SYDETIXS", InitValue(0))
        Assert.Equal(9120, ControlType)
        Assert.True(Main.HMC9000SMenuItem.Checked And Not Main.HMC9000AMenuItem.Checked)
        Assert.Equal("SYDETIXS模块", Main.ToolStripTextBox4.Text)
        Assert.True(ToolStripTB4)
    End Sub

    <Fact>
    Public Sub PortMenuAndBoxChooseTheLink()
        Main.ToolStripButton7.PerformClick()
        Dim n As Integer = Main.ToolStripSplitButton1.Items.Count
        ' An address that does not parse: OpenCom starts no connection.
        Main.IpAddr1.IpAddress = "256.0.0.1"
        ' A click with no entry highlighted leaves the choice as it was.
        Main.端口UToolStripMenuItem.DropDownItems(n - 1).PerformClick()
        Assert.Equal("USB", InitValue(2))
        Main.端口UToolStripMenuItem.DropDownItems(n - 1).Select()
        Main.端口UToolStripMenuItem.DropDownItems(n - 1).PerformClick()
        Assert.Equal("TCP/IP", InitValue(2))
        Assert.Equal(3, ComStyle)
        Assert.True(Main.IpAddr1.Visible)
        Assert.False(Main.ToolStripTextBox3.Visible)
        Main.ToolStripSplitButton1.SelectedIndex = n - 2
        Assert.Equal(2, ComStyle)
        Assert.False(Main.IpAddr1.Visible)
    End Sub

    <Fact>
    Public Sub BaudMenuAndAddressBoxSetTheSerialLink()
        InitValue(2) = "/dev/ttyS0"
        Main.ToolStripMenuItem2.PerformClick()
        Assert.Equal(4800, COM.BaudRate)
        Assert.Equal("4800", InitValue(3))
        Assert.True(Main.ToolStripMenuItem2.Checked And Not Main.ToolStripMenuItem3.Checked)
        Main.ToolStripTextBox3.Text = "17"
        Assert.Equal(17, ModAddr)
    End Sub

    <Fact>
    Public Sub SaveThenOpenGivesTheConfigurationBack()
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "shell_roundtrip.hgm")
        Main.HMC9000AMenuItem.PerformClick()
        IndataConfig_SYDETIX(8115) = 4321
        Config_string_define_CN(3) = "测试 名称"
        Config_string_define_US(324) = "Last string"
        PLC_Timer_Data(39) = 7
        PLC_Count = 2
        PLC_Logic_Data(1, 15) = 9
        ' The page reloads from the tables, so what it writes back on save is the same.
        ReadWriteFlag = 1
        Main.fr.Enabled = False
        Main.fr.Enabled = True
        Main.ToolStripTextBox4.Text = FileName
        ToolStripTB4 = False
        Main.SaveToolStripButton.PerformClick()
        IndataConfig_SYDETIX(8115) = 0
        Config_string_define_CN(3) = ""
        Config_string_define_US(324) = ""
        PLC_Timer_Data(39) = 0
        PLC_Count = 0
        PLC_Logic_Data(1, 15) = 0
        Main.HMC9000SMenuItem.PerformClick()
        Assert.True(Run(Main, "OpenFile", FileName))
        Assert.Equal("SYDETIXA", InitValue(0))
        Assert.Equal(9100, ControlType)
        Assert.Equal(4321, IndataConfig_SYDETIX(8115))
        Assert.Equal("测试 名称", Config_string_define_CN(3))
        Assert.Equal("Last string", Config_string_define_US(324))
        Assert.Equal(7, PLC_Timer_Data(39))
        Assert.Equal(2, PLC_Count)
        Assert.Equal(9, PLC_Logic_Data(1, 15))
        Assert.Empty(Said)
    End Sub

    <Fact>
    Public Sub OpenRejectsAMissingFileAndAForeignOne()
        Dim Foreign As String = Path.GetTempFileName()
        File.WriteAllText(Foreign, "not a configuration" & vbCrLf)
        Assert.False(Run(Main, "OpenFile", Foreign & ".none"))
        Assert.False(Run(Main, "OpenFile", Foreign))
        Assert.Equal({Info(info_Text.文件不存在), Info(info_Text.文件类型错误)}, Said)
    End Sub

    ' After Save As has stored a path, Save writes there without asking, even after a module read.
    <Fact>
    Public Sub SaveAfterSaveAsDoesNotAskAgain()
        Dim FileName As String = Path.Combine(Path.GetTempPath(), "shell_saveas.hgm")
        File.Delete(FileName)
        ToolStripTB4 = True
        OnDialog = Sub(f) SaveAs(f, FileName)
        Main.另存为ToolStripMenuItem.PerformClick()
        Assert.Equal(FileName, Main.ToolStripTextBox4.Text)
        Assert.True(File.Exists(FileName))
        File.Delete(FileName)
        Dim Asked As Boolean = False
        OnDialog = Sub(f) Asked = True
        Main.SaveToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(FileName))
        Assert.False(Asked)
    End Sub

    ' No printer here: the page handler is driven as a PrintDocument drives it, over the file the
    ' print command writes.
    <Fact>
    Public Sub PrintPutsTheHeaderAndTheWholeConfigurationOnThePages()
        Main.打印PToolStripMenuItem.PerformClick()
        Dim Lines() As String = File.ReadAllLines(Application.StartupPath + "\PrintConfigTemp.hgm", System.Text.Encoding.Default)
        Dim Body As New Font("Arial", 9)
        Dim First As Bitmap = Nothing, Last As Bitmap = Nothing
        Dim ev As PrintPageEventArgs
        Dim Height As Single
        Do
            Last = New Bitmap(850, 1100)
            If First Is Nothing Then First = Last
            Using g As Graphics = Graphics.FromImage(Last)
                Height = Body.GetHeight(g)
                ev = New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), Nothing)
                Run(Main, "pd_PrintPage", Nothing, ev)
            End Using
        Loop While ev.HasMorePages
        Assert.True(Printed(First, "SYDETIXA模块配置清单", New Font("Arial", 14), 50, 10))
        Assert.True(Printed(First, Lines(0), Body, 50, 50))
        ' The last line stands in a row of one of the last page's two columns.
        Dim Rows = Enumerable.Range(0, CInt(1000 / Height)).SelectMany(Function(k) {New PointF(50, 50 + k * Height), New PointF(425, 50 + k * Height)})
        Assert.Contains(Rows, Function(p) Printed(Last, Lines.Last(), Body, p.X, p.Y))
    End Sub

    ''' <summary>True when the row of Page at (X, Y) is what Text drawn there alone gives: it was
    ''' printed there.</summary>
    Private Shared Function Printed(ByVal Page As Bitmap, ByVal Text As String, ByVal Font As Font, ByVal X As Single, ByVal Y As Single) As Boolean
        Using Alone As New Bitmap(Page.Width, Page.Height), g As Graphics = Graphics.FromImage(Alone)
            g.DrawString(Text, Font, Brushes.Black, X, Y, New StringFormat())
            Dim Right As Integer = CInt(X + g.MeasureString(Text, Font).Width)
            For py = CInt(Y) + 1 To CInt(Y + Font.GetHeight(g)) - 2
                For px = CInt(X) To Right
                    If Alone.GetPixel(px, py) <> Page.GetPixel(px, py) Then Return False
                Next
            Next
        End Using
        Return True
    End Function

    ' F1 reaches Help > Contents as a key press does. Mono's Help runs the program MONO_HELP_VIEWER
    ' names with the help file; here a script that writes down the file it was handed. The startup
    ' folder is the test host's here, so the file itself is looked for beside SYDETIX.exe in the
    ' test output folder.
    <Fact>
    Public Sub F1HandsTheViewerTheHelpFileOfTheLanguage()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), "shell_help")
        Dim Viewer As String = Path.Combine(Dir, "viewer")
        Dim Shown As String = Path.Combine(Dir, "shown")
        Dim Before As String = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
        Directory.CreateDirectory(Dir)
        File.WriteAllText(Viewer, "#!/bin/sh" & vbLf & "printf %s ""$1"" > ""$0.tmp"" && mv ""$0.tmp"" """ & Shown & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & Viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Viewer)
        Try
            For Each Lang As String In {"CN", "US"}
                If Lang = "US" Then Main.EnglishToolStripMenuItem.PerformClick()
                File.Delete(Shown)
                Main.TreeView1.PreProcessMessage(Message.Create(Main.TreeView1.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero))
                WaitFor(Function() File.Exists(Shown))
                Assert.Equal(Path.Combine(Application.StartupPath, "Help_" & Lang & ".chm"), File.ReadAllText(Shown))
                Dim FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help_" & Lang & ".chm")
                Dim Chm As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(FileName))
                Assert.StartsWith("ITSF", Chm)
                Assert.Contains("/Help_" & Lang & ".html", Chm)
            Next
        Finally
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Before)
        End Try
    End Sub

    <Fact>
    Public Sub OperatePasswordSetsThePower()
        InitValue(4) = "t1"
        InitValue(5) = "t2"
        InitValue(6) = "eng"
        OperatePower = 0
        OnDialog = Sub(f)
                       DirectCast(f, InPW).TextBox1.Text = "wrong"
                       DirectCast(f, InPW).Button1.PerformClick()
                   End Sub
        Main.操作权限ToolStripMenuItem.PerformClick()
        Assert.Equal(0, OperatePower)
        Assert.Equal({Info(info_Text.密码错误或无权操作)}, Said)
        OnDialog = Sub(f)
                       DirectCast(f, InPW).TextBox1.Text = "t2"
                       DirectCast(f, InPW).Button1.PerformClick()
                   End Sub
        Main.操作权限ToolStripMenuItem.PerformClick()
        Assert.Equal(3, OperatePower)
    End Sub

    <Fact>
    Public Sub WriteConfigStartsOnlyAfterTheWarningIsConfirmed()
        Main.ToolStripButton8.Enabled = True
        OnDialog = Sub(f) f.Close()
        Main.ToolStripButton8.PerformClick()
        Assert.False(ComCmd.WConfig)
        OnDialog = Sub(f) DirectCast(f, FrmWarning).Button1.PerformClick()
        Main.ToolStripButton8.PerformClick()
        Assert.True(ComCmd.WConfig)
        Assert.Equal(5, WorkNum)
    End Sub

    ' Online update against the update stand-in, reached through the proxy; the program is 1.0.0.1
    ' ("1001"). OK on a newer version hands its address to explorer.exe, here stubs/Explorer from the
    ' test folder, put first on PATH, which prints it to the standard output it inherits: the test
    ' host's file descriptor 1, pointed at a file while the handler runs. V999, with fewer digits,
    ' is older.
    <Fact>
    Public Sub OnlineUpdateHandsTheNewerVersionToExplorer()
        Dim Bin As String = AppDomain.CurrentDomain.BaseDirectory
        Dim OldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim OldProxy As IWebProxy = WebRequest.DefaultWebProxy
        Dim Out As String = Path.GetTempFileName()
        Dim Kept As Integer = dup(1)
        Dim Fd As Integer = open(Out, 1)
        Environment.SetEnvironmentVariable("PATH", Bin & Path.PathSeparator & OldPath)
        dup2(Fd, 1)
        Try
            For Each Version In {"V1002", "V1001", "V999"}
                Using Server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(Bin, "UpdateServerStandIn.exe") & """ --port 0 --version " & Version) With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Try
                        WebRequest.DefaultWebProxy = New WebProxy("http://" & Server.StandardOutput.ReadLine().Split(" "c)(1))
                        Main.在线更新ToolStripMenuItem.PerformClick()
                    Finally
                        Server.Kill()
                    End Try
                End Using
            Next
            WaitFor(Function() File.ReadAllText(Out) <> "")
            Assert.Equal("http://www.downloads.example/soft/shuomingshu/HMC9000V1002.rar" & vbLf, File.ReadAllText(Out))
            Assert.Equal({"当前版本:V1001" & vbCrLf & "最新版本:V1002" & vbCrLf & "您确定要更新吗?",
                          "当前版本:V1001" & vbCrLf & "您的测试软件已经是最新版本!",
                          "当前版本:V999" & vbCrLf & "您的测试软件已经是最新版本!"}, Said)
        Finally
            dup2(Kept, 1)
            close(Fd)
            close(Kept)
            Environment.SetEnvironmentVariable("PATH", OldPath)
            WebRequest.DefaultWebProxy = OldProxy
            File.Delete(Out)
        End Try
    End Sub
    <Fact>
    Public Sub ExitSavesTheSettingsAndClosesThePage()
        Dim Page As Form = Main.fr
        InitValue(3) = "19200"
        Main.ExitToolStripMenuItem.PerformClick()
        Assert.True(Main.IsDisposed)
        Assert.True(Page.IsDisposed)
        Assert.Equal("19200", Global.SYDETIX.My.MySettingsProperty.Settings.Bit)
        InitValue(3) = "9600"
        SaveConfig()
    End Sub
End Class
