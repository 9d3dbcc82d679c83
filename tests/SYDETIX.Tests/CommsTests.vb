Imports System.IO

' Drives the program's own Common/HMC9000MainF code against the controller stand-in
' (stubs/ControllerStandIn), started per test on 127.0.0.1 and a free port with its own register
' image. The steps' MsgBox and password dialogs are left out: the tests call the functions the steps
' run, in the steps' order.
Public Class CommsTests
    Inherits ProgramState

    Private StandIn As Process
    Private ReadOnly DataFile As String = Path.GetTempFileName()

    ''' <summary>Sizes the tables as Works does; Works itself also loads fonts.h from the
    ''' startup folder (the test host's here) and starts the poll timer.</summary>
    Public Sub New()
        Define.InitValue(1) = "1"
        ReDim Define.IndataConfig_SYDETIX(Define.TotalConfigNum)
        ReDim Define.ModConfig_SYDETIX(Define.TotalConfigNum)
        ReDim Define.BitData(208)
        ReDim Define.RealTimeData(299)
        ReDim Define.RealTimeData_SPN(80)
        ReDim Define.IndataConfig_MIO14(133)
        ReDim Define.ModConfig_MIO14(133)
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        If StandIn IsNot Nothing AndAlso Not StandIn.HasExited Then StandIn.Kill()
        File.Delete(DataFile)
    End Sub

    ''' <summary>Starts the stand-in on a free port with the given image and connects the program's
    ''' TCP link to it, as OpenCom does for "TCP/IP" (OpenCom itself always dials port 502).</summary>
    Private Sub Connect(ByVal image As String)
        File.WriteAllText(DataFile, image)
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe")
        Dim args As String = "--tcp 0 --data """ & DataFile & """"
        Dim info As New ProcessStartInfo(exe, args)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then info = New ProcessStartInfo("mono", """" & exe & """ " & args)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        StandIn = Process.Start(info)
        Dim line As String
        Do
            line = StandIn.StandardOutput.ReadLine()
        Loop Until line Is Nothing OrElse line.StartsWith("tcp ")
        Dim port As Integer = CInt(line.Substring(line.LastIndexOf(":") + 1))
        Define.InitValue(2) = "TCP/IP"
        Define.Com_Err = False
        Define.TCPClient = New ModbusTCP("127.0.0.1", port)
        Define.TCPClient.Connect()
        Dim until As Date = Now.AddSeconds(5)
        Do Until Define.TCPClient.Connected OrElse Now > until
            System.Windows.Forms.Application.DoEvents()
        Loop
        Assert.True(Common.OpenCom())
        Define.ComCmd.RModeConfig = True
    End Sub

    Private Const Image9100 As String =
        "model = 9100" & vbLf & "version = 102" & vbLf &
        "0: 0 0x10" & vbLf &
        "306: 1500" & vbLf &
        "5700: 1 0 0 0 1" & vbLf &
        "6200: 1" & vbLf &
        "us 32 = Oil pressure" & vbLf &
        "20600: 77" & vbLf &
        "30000: 2 0" & vbLf &
        "30002: 0x1005 0 1520 85 90 35 0x1A0C 0x0E09 0x1E0F 0 100 3" & vbLf &
        "30014: 0x4002 0 1490 92 88 30 0x1A0C 0x0F0A 0x0510 0 0 0" & vbLf

    ' J1-J3: steps 1 to 3 connect, identify the model and poll the status words.
    <Fact>
    Public Sub ConnectIdentifiesTheModelAndPolls()
        Connect(Image9100)
        For i = 1 To 3
            HMC9000MainF.HMC9000_Main()
        Next
        Assert.Equal(2, CInt(Define.WorkNum))
        Assert.Equal(CUShort(9100), Define.ControlType)
        Assert.Equal("SYDETIXA", Define.InitValue(0))
        Assert.Equal(CUShort(102), Define.RealTimeData(87))
        Assert.Equal(CUShort(1500), Define.RealTimeData(6))
        Assert.Equal(CUShort(&H10), Define.BitData(1))
        Assert.False(Define.ComData_Err)
    End Sub

    ' J5: every block lands at its table index, the strings decode from the function 4 area.
    <Fact>
    Public Sub ReadConfigFillsTheModuleTable()
        Connect(Image9100)
        Define.InitValue(0) = "SYDETIXA"
        Define.ComCmd.RConfig = True
        Assert.True(HMC9000MainF.ReadConfig())
        Assert.Equal(CUShort(1), Define.ModConfig_SYDETIX(118))
        Assert.Equal(CUShort(1), Define.ModConfig_SYDETIX(122))
        Assert.Equal(CUShort(1), Define.ModConfig_SYDETIX(224))
        Assert.Equal(CUShort(77), Define.ModConfig_SYDETIX(8051))
        Assert.Equal("Oil pressure", Define.Config_string_define_US(32))
    End Sub

    ''' <summary>Step 6 without its dialogs: pack the strings, re-read the module, write the
    ''' differences; then read the configuration back and return the indexes whose value
    ''' changed.</summary>
    Private Function WriteAndCompare(ByVal before As UShort()) As List(Of Integer)
        HMC9000MainF.String_To_Config()
        Assert.True(Common.ReadModConfig())
        Define.InData.CopyTo(Define.ModConfig_SYDETIX, 0)
        Assert.True(HMC9000MainF.WriteConfig())
        Assert.True(HMC9000MainF.ReadConfig())
        Dim changed As New List(Of Integer)
        For m = 0 To Define.TotalConfigNum
            If Define.InData(m) <> before(m) Then changed.Add(m)
        Next
        Return changed
    End Function

    Private Function ReadForEditing() As UShort()
        Define.InitValue(0) = "SYDETIXA"
        Assert.True(HMC9000MainF.ReadConfig())
        Define.InData.CopyTo(Define.IndataConfig_SYDETIX, 0)
        Return CType(Define.InData.Clone(), UShort())
    End Function

    ' J6: exactly the registers of the edited words change, a string word through its own area.
    <Fact>
    Public Sub WriteConfigChangesExactlyTheEditedWords()
        Connect(Image9100)
        Dim before As UShort() = ReadForEditing()
        Define.IndataConfig_SYDETIX(118) = 7
        Define.Config_string_define_US(32) = "Fuel"
        Dim changed As List(Of Integer) = WriteAndCompare(before)
        Assert.Equal(CUShort(7), Define.InData(118))
        Assert.Contains(11691 + 32 * 11, changed)
        Assert.All(changed, Sub(m) Assert.True(m = 118 Or (m >= 11691 + 32 * 11 And m < 11691 + 33 * 11)))
        Assert.Equal("Fuel", Define.Config_string_define_US(32))
    End Sub

    ' 11.5: the names of AIN8 module 2 and AIN23 module 2 sensors are sent by their own in-use
    ' words (5014, 2947), not module 1's (4654, 1912, both 0 here).
    <Fact>
    Public Sub WriteConfigSendsSecondModuleSensorNames()
        Connect(Image9100)
        Dim before As UShort() = ReadForEditing()
        Define.IndataConfig_SYDETIX(132) = 1
        Define.IndataConfig_SYDETIX(5014) = 1
        Define.IndataConfig_SYDETIX(136) = 1
        Define.IndataConfig_SYDETIX(2947) = 1
        Define.Config_string_define_US(82) = "AIN8 2 S1"
        Define.Config_string_define_US(130) = "AIN23 2 S1"
        WriteAndCompare(before)
        Assert.Equal("AIN8 2 S1", Define.Config_string_define_US(82))
        Assert.Equal("AIN23 2 S1", Define.Config_string_define_US(130))
    End Sub

    ' 11.6: an MIO14's configuration is read into and written from the MIO14 tables.
    <Fact>
    Public Sub Mio14ConfigReadAndWriteUseTheMio14Tables()
        Connect("model = 570" & vbLf & "12327: 3 0 0 0 0" & vbLf)
        Define.InitValue(0) = "MIO14"
        Dim sydetix As UShort() = CType(Define.ModConfig_SYDETIX.Clone(), UShort())
        Assert.True(HMC9000MainF.ReadConfig())
        Assert.Equal(CUShort(3), Define.ModConfig_MIO14(MIO14_Config.RPU560设备地址))
        Assert.Equal(sydetix, Define.ModConfig_SYDETIX)
        Define.ModConfig_MIO14.CopyTo(Define.IndataConfig_MIO14, 0)
        Define.IndataConfig_MIO14(MIO14_Config.CAN通信波特率) = 1
        Assert.True(HMC9000MainF.WriteConfig())
        Assert.True(HMC9000MainF.ReadConfig())
        Assert.Equal(Define.IndataConfig_MIO14, Define.ModConfig_MIO14)
    End Sub

    ' 11.4: a failed first block (and a failed MIO14 block) fails the read; USB has no device here.
    <Fact>
    Public Sub ReadModConfigFailsWhenItsFirstBlockFails()
        Define.InitValue(2) = "USB"
        Define.InitValue(0) = "SYDETIXA"
        Assert.False(Common.ReadModConfig())
        Define.InitValue(0) = "MIO14"
        Assert.False(Common.ReadModConfig())
    End Sub

    ' J7: records decode field by field; under 500 records the newest comes first.
    <Fact>
    Public Sub ReadEventLogDecodesTheRecords()
        Connect(Image9100)
        Assert.True(HMC9000MainF.ReadEventlog())
        Assert.Equal(2, Define.EventRecord.Length)
        Dim r As Define._EventRecord = Define.EventRecord(1)
        Assert.Equal(Common.Info(ParaSet.info_Text.停机报警事件), r.EventType)
        Assert.Equal("2026-12-14", r.EventDate)
        Assert.Equal("09:30:15", r.EventTime)
        Assert.Equal("100", r.SPN)
        Assert.Equal("2026-12-15", Define.EventRecord(0).EventDate)
    End Sub
End Class
