Imports System.Windows.Forms

' Drives the program's polling steps (HMC9000MainF.HMC9000_Main) and the main window's poll timer
' against the controller stand-in (stubs/ControllerStandIn), started per test by ProgramState.
Public Class CommsTests
    Inherits ProgramState

    ''' <summary>The stand-in's register at table index Index (the offset ReadWriteData gives Addr's
    ''' block while RModeConfig is set), read as the program reads.</summary>
    Private Shared Function Register(ByVal Addr As Integer, ByVal Index As Integer) As Integer
        Assert.True(ReadWriteData(0, 3, Addr, 1, False))
        Return InData(Index)
    End Function

    ' J1-J3: step 2 tells the model by register 386, or by 4111 when 386 holds neither SYDETIX
    ' code, and switches the window to it; step 3 then polls register 0 on, for SYDETIX only.
    <Theory>
    <InlineData(9100, "SYDETIXA")>
    <InlineData(9120, "SYDETIXS")>
    <InlineData(570, "MIO14")>
    Public Sub ConnectIdentifiesTheModelAndPolls(ByVal Model As Integer, ByVal Name As String)
        If Model = 570 Then Main.HMC9000AMenuItem.PerformClick() Else Main.MIO14MenuItem.PerformClick()
        ' Speed: register 306 for SYDETIX, 774 for the MIO14; both land at RealTimeData(6).
        Connect("--model " & Model, "1: 0x10" & vbLf & "306: 1500" & vbLf & "774: 1500" & vbLf)
        RunStep(1)
        RunStep(2)
        Assert.Equal(Model, ControlType)
        Assert.Equal(Name, InitValue(0))
        Assert.Equal({Model = 9100, Model = 9120, Model = 570}, {Main.HMC9000AMenuItem.Checked, Main.HMC9000SMenuItem.Checked, Main.MIO14MenuItem.Checked})
        Assert.Equal(1500, RealTimeData(6))
        Assert.Equal(If(Model = 570, 0, &H10), BitData(1))
        Assert.Equal(2, WorkNum)
    End Sub

    ' The status bar: the link state, and of the alarm bits of register 0 only the first of bit 1
    ' (stop), 2 (derate), 3 (alarm) and 4 (warning).
    <Fact>
    Public Sub StatusBarShowsTheLinkAndTheFirstAlarmBit()
        Main()
        Connect("--model 9100")
        RunStep(1)
        Dim Texts = {Info(info_Text.停机报警), Info(info_Text.减载报警), Info(info_Text.报警), Info(info_Text.警告报警), ""}
        For k = 0 To 4
            ' Bits k + 1 to 4.
            SetRegisters(0, &H1E And (&H1E << k))
            WorkNum = 2
            Run(Main, "TmrMain_Tick", Nothing, EventArgs.Empty)
            Main.TmrMain.Stop()
            Assert.Equal(Info(info_Text.已连接), Main.ToolStripStatusLabel2.Text)
            Assert.Equal(Texts(k), Main.ToolStripStatusLabel6.Text)
        Next
        TCPClient.DisConnect()
        Run(Main, "TmrMain_Tick", Nothing, EventArgs.Empty)
        Main.TmrMain.Stop()
        Assert.Equal(Info(info_Text.未连接), Main.ToolStripStatusLabel2.Text)
    End Sub

    ' Write Config sends exactly the edited words, and the name of AIN8 module 2's
    ' first sensor by its own in-use word (5014), not module 1's (4654, 0 here).
    <Fact>
    Public Sub WriteConfigChangesExactlyTheEditedWords()
        Main()
        Connect("--model 9100")
        ReadTheModule()
        Dim Before As UShort() = CType(IndataConfig_SYDETIX.Clone(), UShort())
        IndataConfig_SYDETIX(132) = 1
        IndataConfig_SYDETIX(5014) = 1
        Config_string_define_US(82) = "AIN8 2 S1"
        OperatePower = 1
        ComCmd.WConfig = True
        RunStep(5)
        Assert.Contains(Info(info_Text.模块配置写入完成), Said)
        Config_string_define_US(82) = ""
        ReadTheModule()
        Dim Changed = Enumerable.Range(0, TotalConfigNum + 1).Where(Function(m) IndataConfig_SYDETIX(m) <> Before(m))
        Assert.Contains(132, Changed)
        Assert.Contains(5014, Changed)
        Assert.All(Changed, Sub(m) Assert.True(m = 132 Or m = 5014 Or (m >= 11691 + 82 * 11 And m < 11691 + 83 * 11)))
        Assert.Equal("AIN8 2 S1", Config_string_define_US(82))
    End Sub

    ''' <summary>Read Config (step 5), as its button starts it.</summary>
    Private Shared Sub ReadTheModule()
        ComCmd.RConfig = True
        RunStep(4)
        Assert.Contains(Info(info_Text.读取配置完成), Said)
        Said.Clear()
    End Sub

    ' Write Config asks a password of OperatePower 0: a wrong one writes nothing. Cancel, pressed
    ' while the words go out, stops the write after the word in hand.
    <Fact>
    Public Sub WriteConfigStopsOnAWrongPasswordAndOnCancel()
        Main()
        Connect("--model 9100")
        ReadTheModule()
        OnDialog = Sub(f)
                       DirectCast(f, InPW).TextBox1.Text = "wrong"
                       DirectCast(f, InPW).Button1.PerformClick()
                   End Sub
        IndataConfig_SYDETIX(118) = 7
        IndataConfig_SYDETIX(8051) = 9
        OperatePower = 0
        ComCmd.WConfig = True
        RunStep(5)
        Assert.Equal(Info(info_Text.密码错误或无权操作), Said.Last())
        Assert.Equal(0, Register(5700, 118))
        ' Cancel once the step has read the module again (ModConfig no longer holds the edit put
        ' there), i.e. while the first edited word is being written.
        ModConfig_SYDETIX(118) = 7
        Dim Press As New Timer With {.Interval = 1}
        AddHandler Press.Tick, Sub()
                                   If ModConfig_SYDETIX(118) = 7 Then Return
                                   Press.Stop()
                                   Main.Button1.PerformClick()
                               End Sub
        Press.Start()
        OperatePower = 1
        ComCmd.WConfig = True
        RunStep(5)
        Press.Dispose()
        Assert.Equal({Info(info_Text.确定要取消), Info(info_Text.写入数据失败)}, Said.Skip(Said.Count - 2))
        Assert.Equal(7, Register(5700, 118))
        Assert.Equal(0, Register(20600, 8051))
        Assert.Equal(1, CancelFlag)
    End Sub

    ' An MIO14's configuration is read into and written from the MIO14 tables.
    <Fact>
    Public Sub Mio14ConfigReadAndWriteUseTheMio14Tables()
        Main()
        Connect("--model 570", "12327: 3" & vbLf)
        Dim Sydetix As UShort() = CType(ModConfig_SYDETIX.Clone(), UShort())
        ReadTheModule()
        Assert.Equal(3, ModConfig_MIO14(MIO14_Config.RPU560设备地址))
        Assert.Equal(Sydetix, ModConfig_SYDETIX)
        IndataConfig_MIO14(MIO14_Config.CAN通信波特率) = 1
        OperatePower = 1
        ComCmd.WConfig = True
        RunStep(5)
        Assert.Contains(Info(info_Text.模块配置写入完成), Said)
        Assert.True(ReadWriteData(0, 3, 12288, 134, False))
        Assert.Equal(IndataConfig_MIO14, InData.Take(134))
        Assert.Equal(1, InData(MIO14_Config.CAN通信波特率))
    End Sub

    ' A failed first block (and a failed MIO14 block) fails the read; USB has no device here.
    <Fact>
    Public Sub ReadModConfigFailsWhenItsFirstBlockFails()
        Define.InitValue(2) = "USB"
        Define.InitValue(0) = "SYDETIXA"
        Assert.False(Common.ReadModConfig())
        Define.InitValue(0) = "MIO14"
        Assert.False(Common.ReadModConfig())
    End Sub
End Class
