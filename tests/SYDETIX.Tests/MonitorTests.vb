Imports System.Windows.Forms

''' <summary>
''' The monitoring, log and calibration pages against the controller stand-in (stubs/ControllerStandIn,
''' built), reached over Modbus TCP on 127.0.0.1 through the program's own polling steps.
''' </summary>
Public Class MonitorTests
    Implements IDisposable

    Private ReadOnly StandIn As Process
    Private ReadOnly Saved() As Object
    ''' <summary>Answers OK to the message boxes the steps show, which would otherwise wait for a click.</summary>
    Private WithEvents Answerer As New Timer With {.Interval = 100}

    Public Sub New()
        Dim Dir As New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.Directory.Exists(IO.Path.Combine(Dir.FullName, "stubs"))
            Dir = Dir.Parent
        Loop
        Dim Exe As String = IO.Path.Combine(Dir.FullName, "stubs", "ControllerStandIn", "bin", "Debug", "net48", "ControllerStandIn.exe")
        StandIn = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ --model 9100 --tcp 0") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Line As String
        Do
            Line = StandIn.StandardOutput.ReadLine()
        Loop Until Line.StartsWith("tcp ")
        Saved = {InitValue(1), InitValue(2), ControlType, ComStyle, OperatePower}
        ' What Works and step 1 leave behind, on a TCP link.
        ReDim RealTimeData(299), BitData(208), RealTimeData_SPN(80), JZSJData(29), JZSJData1(9), RealTimeData_MIO14(133)
        ReDim ModConfig_SYDETIX(TotalConfigNum)
        InitValue(1) = "0"
        InitValue(2) = "TCP/IP"
        ComStyle = 3
        USB_Com = False
        Com_Err = False
        ComData_Err = False
        ComCmd = New Cmd With {.RModeConfig = True}
        ControlType = 9100
        OperatePower = 1
        ' The port the stand-in took ("tcp 127.0.0.1:PORT"), so runs side by side do not meet.
        TCPClient = New ModbusTCP("127.0.0.1", CUShort(Line.Substring(Line.LastIndexOf(":") + 1)))
        TCPClient.Connect()
        Dim Until As Date = Now.AddSeconds(5)
        Do Until TCPClient.Connected Or Now > Until
            Threading.Thread.Sleep(20)
        Loop
        Answerer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        TCPClient.DisConnect()
        TCPClient = Nothing
        StandIn.Kill()
        StandIn.WaitForExit()
        Tag_treeview = 0
        WorkNum = 0
        ComCmd = New Cmd
        InitValue(1) = Saved(0)
        InitValue(2) = Saved(1)
        ControlType = Saved(2)
        ComStyle = Saved(3)
        OperatePower = Saved(4)
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
            Box.DialogResult = DialogResult.OK
        Next
    End Sub

    ''' <summary>Writes words to the stand-in's registers with function 6, as the program writes.</summary>
    Private Sub SetRegisters(ByVal Start As Integer, ParamArray Words() As Integer)
        For i = 0 To Words.Length - 1
            Assert.True(ReadWriteData(0, 6, Start + i, Words(i), False))
        Next
    End Sub

    ''' <summary>Runs the step that a page's request (or the steady state, WorkNum 2) leads to.</summary>
    Private Sub RunStep(ByVal From As Byte)
        WorkNum = From
        HMC9000_Main()
        Assert.NotEqual(0, CInt(WorkNum))
    End Sub

    Private Function Shown(ByVal Page As Frm_MonitorPage, ByVal Name As String) As String
        Page.ShowRows()
        For i = 0 To Page.DataGridView1.RowCount - 1
            If CStr(Page.DataGridView1.Item(0, i).Value) = Name Then Return CStr(Page.DataGridView1.Item(1, i).Value)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub MonitorPageShowsThePolledWordsAndFollowsTheController()
        Using Page As New Frm_AIN8_Data
            Tag_treeview = &H111000
            SetRegisters(JianKong_HMC9000Addr + HMC9000_JianKong.AIN8传感器1数据_1, 1234)
            SetRegisters(ModuleAddr + HMC9000_Config_Module.AIN8模块1使能, 1)
            RunStep(2)
            Assert.Equal("1234", Shown(Page, "AIN8传感器1数据_1"))
            Assert.Equal("1", Shown(Page, "AIN8模块1使能"))
            SetRegisters(JianKong_HMC9000Addr + HMC9000_JianKong.AIN8传感器1数据_1, &HFFFE)
            RunStep(2)
            Assert.Equal("-2", Shown(Page, "AIN8传感器1数据_1"))
        End Using
    End Sub

    <Fact>
    Public Sub RecordingPageReadsAndClearsTheControllerLog()
        ' Two records (local start, then local stop): count 2, head 0, 4 words each.
        SetRegisters(24576, 2, 0, 0, &H1801, &H205, &H1E00, 1, &H1801, &H206, &H1F00)
        ' Step 10 fills the program's default instance of the page.
        Dim Page As Frm_HMC9000_Recording = Global.SYDETIX.My.MyProject.Forms.Frm_HMC9000_Recording
        Page.Show()
        Page.Button1.Enabled = True
        Page.Button1.PerformClick()
        RunStep(WorkNum)
        Dim Grid As DataGridView = Page.DataGridView1
        Assert.Equal(2, Grid.RowCount)
        ' Newest first.
        Assert.Equal(ParaSet.EventLogging_C(1), Grid.Item(1, 0).Value)
        Assert.Equal("2024-01-02", Grid.Item(2, 0).Value)
        Assert.Equal("06:31:00", Grid.Item(3, 0).Value)
        Assert.Equal(ParaSet.EventLogging_C(0), Grid.Item(1, 1).Value)

        Page.Button3.Enabled = True
        Page.Button3.PerformClick()
        RunStep(WorkNum)
        Assert.Equal(0, Grid.RowCount)
        Assert.True(ReadWriteData1(0, 4, 24576, 2, False))
        Assert.Equal(0, CInt(InData(0)))
        Page.Close()
    End Sub

    <Fact>
    Public Sub CalibrationWriteChangesExactlyTheEditedWords()
        Using Page As New Frm_Calibrate_VoltCurrent
            Tag_treeview = &H121000
            SetRegisters(CompanyJZAddr, 11, 12, 13, 14, 15)
            RunStep(2)
            Page.Show()
            Dim Before() As UShort = CType(JZSJData.Clone(), UShort())
            For Each Edit In {New With {.Row = CompanyJZ.传感器2电阻系数, .Text = "500"}, New With {.Row = CompanyJZ.电源电压1系数, .Text = "1020"}}
                Page.DataGridView1.CurrentCell = Page.DataGridView1.Item(1, Edit.Row)
                Page.DataGridView1.BeginEdit(True)
                Page.DataGridView1.EditingControl.Text = Edit.Text
                Page.DataGridView1.EndEdit()
            Next
            Page.Button1.PerformClick()
            RunStep(WorkNum)
            Assert.True(ReadWriteData(0, 3, CompanyJZAddr, CompanyJZ.总数, False))
            For i = 0 To CompanyJZ.总数 - 1
                Select Case i
                    Case CompanyJZ.传感器2电阻系数 : Assert.Equal(500, CInt(InData(i)))
                    Case CompanyJZ.电源电压1系数 : Assert.Equal(1020, CInt(InData(i)))
                    Case Else : Assert.Equal(Before(i), InData(i))
                End Select
            Next
            Assert.Equal(CUShort(12), Before(CompanyJZ.传感器2电阻系数))
        End Using
    End Sub

    ' 11.16 and 11.15: every record the log read lands in a row of its own (no new-row line takes the
    ' last one, which Export would leave out), and the English header over word 4 says oil.
    <Fact>
    Public Sub EventLogShowsEveryRecordUnderItsHeaders()
        ' Two records of 12 words: word 4 is the oil temperature.
        SetRegisters(30000, 2, 0)
        SetRegisters(30002, &H4000, 0, 1500, 80, 71, 300, &H1801, &H205, &H1E00, 0, 0, 0)
        SetRegisters(30014, &H4001, 0, 1400, 81, 72, 310, &H1801, &H206, &H1F00, 0, 0, 0)
        InitValue(1) = "1"
        Dim Page As Frm_HMC9000_Event = Global.SYDETIX.My.MyProject.Forms.Frm_HMC9000_Event
        Page.Show()
        Page.Button1.Enabled = True
        Page.Button1.PerformClick()
        RunStep(WorkNum)
        Dim Grid As DataGridView = Page.DataGridView1
        Assert.Equal(2, Grid.Rows.Count)
        Assert.False(Grid.Rows(1).IsNewRow)
        Assert.Equal(2, Grid.Item(0, 1).Value)
        Assert.Equal("Oil Temp.", Grid.Columns(8).HeaderText)
        Assert.Equal("71", Grid.Item(8, 1).Value)
        Page.Close()
    End Sub

    ' 11.10: MIO14_JianKong word 6 is the software version and word 7 the hardware version.
    <Fact>
    Public Sub RPU560DataShowsEachVersionBesideItsName()
        ControlType = 570
        RealTimeData(MIO14_JianKong.控制器软件版本) = 11
        RealTimeData(MIO14_JianKong.控制器硬件版本) = 22
        Using Page As New Frm_RPU560_Data
            Page.Show()
            GetType(Frm_RPU560_Data).GetMethod("TmrDisplay_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Page, {Nothing, EventArgs.Empty})
            Assert.Equal("V 2.2", Page.Label14.Text)
            Assert.Equal("V 1.1", Page.Label15.Text)
        End Using
    End Sub
End Class
