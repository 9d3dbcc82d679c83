Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Drives the main window (FrmMain's default instance, as the modules reach it) through its own
''' handlers. Message boxes the code opens are answered OK and their texts kept in Said; other
''' dialogs are handed once to OnDialog, then closed.
''' </summary>
Public Class ShellTests
    Inherits ProgramState
    Private ReadOnly Main As FrmMain
    Private Shared WithEvents Answerer As Timer
    Private Shared ReadOnly Said As New List(Of String)
    Private Shared ReadOnly Handled As New List(Of Form)
    Private Shared OnDialog As Action(Of Form)

    Public Sub New()
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 20}
        Answerer.Start()
        ' Each test starts the window anew; one that other classes' polling steps reached before it
        ' was ever shown is dropped first.
        Global.SYDETIX.My.MyProject.Forms.FrmMain = Nothing
        Main = Global.SYDETIX.My.MyProject.Forms.FrmMain
        Main.Show()
        Main.TmrMain.Stop()
        Said.Clear()
        Handled.Clear()
        OnDialog = Nothing
    End Sub

    ''' <summary>The answerer stops and the window goes (without Exit's settings save), so that
    ''' neither touches another class's dialogs, link or message loop.</summary>
    Public Overrides Sub Dispose()
        Answerer.Stop()
        Global.SYDETIX.My.MyProject.Forms.FrmMain = Nothing
        MyBase.Dispose()
    End Sub

    Private Shared Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Modal Then Continue For
            Dim Text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Text IsNot Nothing Then
                Said.Add(Text.GetValue(f))
                f.DialogResult = DialogResult.OK
            ElseIf OnDialog IsNot Nothing And Not Handled.Contains(f) Then
                Handled.Add(f)
                ' Posted, so that a message box the answer opens finds this timer free.
                f.BeginInvoke(OnDialog, f)
            Else
                f.Close()
            End If
        Next
    End Sub

    Private Function Run(ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return GetType(FrmMain).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Main, Args)
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Types a file name into the save dialog and presses its Save button.</summary>
    Private Shared Sub SaveAs(ByVal f As Form, ByVal FileName As String)
        AllControls(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
        AllControls(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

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
        Try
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
        Finally
            Main.HMC9000AMenuItem.PerformClick()
            Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0)
        End Try
    End Sub

    ' New MIO14 must set ControlType, or the next language switch rebuilds the old model's tree.
    <Fact>
    Public Sub NewMio14IsTheModelALanguageSwitchRebuilds()
        Main.HMC9000AMenuItem.PerformClick()
        Try
            Main.MIO14ToolStripMenuItem.PerformClick()
            Main.EnglishToolStripMenuItem.PerformClick()
            Assert.Equal(570, ControlType)
            Assert.Equal({"Module", "Sensor 1", "Sensor 2"}, Main.TreeView1.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Finally
            Main.中文ToolStripMenuItem.PerformClick()
            Main.HMC9000AMenuItem1.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub PortMenuAndBoxChooseTheLink()
        Main.ToolStripButton7.PerformClick()
        Dim n As Integer = Main.ToolStripSplitButton1.Items.Count
        Try
            ' A click with no entry highlighted leaves the choice as it was.
            Main.端口UToolStripMenuItem.DropDownItems(n - 1).PerformClick()
            Assert.Equal("USB", InitValue(2))
            Main.端口UToolStripMenuItem.DropDownItems(n - 1).Select()
            Main.端口UToolStripMenuItem.DropDownItems(n - 1).PerformClick()
            Assert.Equal("TCP/IP", InitValue(2))
            Assert.Equal(3, ComStyle)
            Assert.True(Main.IpAddr1.Visible)
            Assert.False(Main.ToolStripTextBox3.Visible)
            ' A serial device path typed into the box is taken with Enter.
            Main.ToolStripSplitButton1.Text = "/dev/shell-test-port"
            Run("ToolStripSplitButton1_KeyDown", Main.ToolStripSplitButton1, New KeyEventArgs(Keys.Enter))
            Assert.Equal("/dev/shell-test-port", InitValue(2))
            Assert.Equal(1, ComStyle)
            Assert.True(Main.ToolStripTextBox3.Visible)
        Finally
            Main.ToolStripSplitButton1.SelectedIndex = n - 2
        End Try
        Assert.Equal(2, ComStyle)
    End Sub

    <Fact>
    Public Sub BaudMenuAndAddressBoxSetTheSerialLink()
        InitValue(2) = "/dev/ttyS0"
        Try
            Main.ToolStripMenuItem2.PerformClick()
            Assert.Equal(4800, COM.BaudRate)
            Assert.Equal("4800", InitValue(3))
            Assert.True(Main.ToolStripMenuItem2.Checked And Not Main.ToolStripMenuItem3.Checked)
            Main.ToolStripTextBox3.Text = "17"
            Assert.Equal(17, ModAddr)
        Finally
            Main.ToolStripMenuItem3.PerformClick()
            Main.ToolStripTextBox3.Text = "1"
            InitValue(2) = "USB"
        End Try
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
        Assert.True(Run("OpenFile", FileName))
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
        Assert.False(Run("OpenFile", Foreign & ".none"))
        Assert.False(Run("OpenFile", Foreign))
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
        Handled.Clear()
        OnDialog = Nothing
        Main.SaveToolStripMenuItem.PerformClick()
        Assert.True(File.Exists(FileName))
        Assert.Empty(Handled)
    End Sub

    ' No printer here: the page handler is driven as a PrintDocument drives it, over the file the
    ' print command writes.
    <Fact>
    Public Sub PrintWritesTheConfigurationAndPagesThroughIt()
        Main.打印PToolStripMenuItem.PerformClick()
        Dim Lines As Integer = File.ReadAllLines(Application.StartupPath + "\PrintConfigTemp.hgm").Length
        Dim Pages As Integer = 0
        Dim PerPage As Integer
        Using Page As New Bitmap(850, 1100), g As Graphics = Graphics.FromImage(Page)
            Dim ev As PrintPageEventArgs
            Do
                ev = New PrintPageEventArgs(g, New Rectangle(50, 50, 750, 1000), New Rectangle(0, 0, 850, 1100), Nothing)
                Run("pd_PrintPage", Nothing, ev)
                Pages = Pages + 1
            Loop While ev.HasMorePages
            PerPage = 2 * CInt(1000 / New Font("Arial", 9).GetHeight(g))
        End Using
        Assert.Equal(-Int(-Lines / PerPage), Pages)
    End Sub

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
                For i = 1 To 100
                    If File.Exists(Shown) Then Exit For
                    Threading.Thread.Sleep(50)
                Next
                Assert.Equal(Path.Combine(Application.StartupPath, "Help_" & Lang & ".chm"), File.ReadAllText(Shown))
                Dim FileName As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Help_" & Lang & ".chm")
                Dim Chm As String = System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(FileName))
                Assert.StartsWith("ITSF", Chm)
                Assert.Contains("/Help_" & Lang & ".html", Chm)
            Next
        Finally
            Main.简体中文ToolStripMenuItem.PerformClick()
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
        Handled.Clear()
        OnDialog = Sub(f)
                       DirectCast(f, InPW).TextBox1.Text = "t2"
                       DirectCast(f, InPW).Button1.PerformClick()
                   End Sub
        Main.操作权限ToolStripMenuItem.PerformClick()
        Assert.Equal(3, OperatePower)
    End Sub

    <Fact>
    Public Sub WriteConfigStartsOnlyAfterTheWarningIsConfirmed()
        Dim Work As Byte = WorkNum
        Main.ToolStripButton8.Enabled = True
        Try
            OnDialog = Sub(f) f.Close()
            Main.ToolStripButton8.PerformClick()
            Assert.False(ComCmd.WConfig)
            Handled.Clear()
            OnDialog = Sub(f) DirectCast(f, FrmWarning).Button1.PerformClick()
            Main.ToolStripButton8.PerformClick()
            Assert.True(ComCmd.WConfig)
            Assert.Equal(5, WorkNum)
        Finally
            ComCmd.WConfig = False
            WorkNum = Work
            Main.ToolStripButton8.Enabled = False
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
