Imports System.Windows.Forms

''' <summary>
''' The monitoring, log and calibration pages against the controller stand-in (stubs/ControllerStandIn,
''' built), reached over Modbus TCP on 127.0.0.1 through the program's own polling steps.
''' </summary>
Public Class MonitorTests
    Inherits ProgramState

    ''' <summary>What step 1 leaves on a TCP link to an SYDETIXA, with the right to clear and write.</summary>
    Public Sub New()
        Connect("--model 9100")
        ControlType = 9100
        OperatePower = 1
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

    ' The log read decodes each record into a row of its own (no new-row line
    ' takes the last one, which Export would leave out), newest first, and the English header over
    ' word 4 says oil.
    <Fact>
    Public Sub EventLogShowsEveryRecordUnderItsHeaders()
        ' Two records of 12 words: word 4 is the oil temperature, words 9 and 10 the SPN.
        SetRegisters(30000, 2, 0)
        SetRegisters(30002, &H1005, 0, 1500, 80, 71, 300, &H1801, &H205, &H1E0F, 0, 100, 3)
        SetRegisters(30014, &H4001, 0, 1400, 81, 72, 310, &H1801, &H306, &H1F00, 0, 0, 0)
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
        Assert.Equal(Info(info_Text.警告报警事件), Grid.Item(1, 0).Value)
        Assert.Equal({Info(info_Text.停机报警事件), "2024-01-02", "05:30:15"}, {Grid.Item(1, 1).Value, Grid.Item(3, 1).Value, Grid.Item(4, 1).Value})
        Assert.Equal("2024-01-03", Grid.Item(3, 0).Value)
        Assert.Equal("100", Grid.Item(10, 1).Value)
        Assert.Equal("Oil Temp.", Grid.Columns(8).HeaderText)
        Assert.Equal("71", Grid.Item(8, 1).Value)
        ' An RPU sensor's high shutdown (alarm 86) reads as one, under its English name.
        Assert.Equal("RPU Sensor1 High Shutdown", EventLogName(1, 86 - 32))
        Page.Close()
    End Sub

    ' Export: the records read go to the CSV file under their headers; Clear empties the
    ' controller's log, and a new read finds none.
    <Fact>
    Public Sub EventLogExportsItsRecordsAndClears()
        SetRegisters(30000, 1, 0, &H1005, 0, 1500, 80, 71, 300, &H1801, &H205, &H1E0F, 0, 100, 3)
        Dim FileName As String = IO.Path.Combine(IO.Path.GetTempPath(), "event_export.csv")
        IO.File.Delete(FileName)
        Dim Page As Frm_HMC9000_Event = Global.SYDETIX.My.MyProject.Forms.Frm_HMC9000_Event
        Page.Show()
        Page.Button1.Enabled = True
        Page.Button1.PerformClick()
        RunStep(WorkNum)
        OnDialog = Sub(f) SaveAs(f, FileName)
        Page.Button2.PerformClick()
        Assert.Equal({String.Join(",", Page.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)) & ",",
                      "1," & Info(info_Text.停机报警事件) & "," & Page.DataGridView1.Item(2, 0).Value & ",2024-01-02,05:30:15,0,1500,80,71,300,100,3,"},
                     IO.File.ReadAllLines(FileName))
        Page.Button3.Enabled = True
        Page.Button3.PerformClick()
        RunStep(WorkNum)
        Assert.Equal(0, Page.DataGridView1.RowCount)
        Page.Button1.PerformClick()
        RunStep(WorkNum)
        Assert.Empty(EventRecord)
        Assert.Equal(0, Page.DataGridView1.RowCount)
        Page.Close()
        IO.File.Delete(FileName)
    End Sub

    ' MIO14_JianKong word 6 is the software version and word 7 the hardware version.
    <Fact>
    Public Sub RPU560DataShowsEachVersionBesideItsName()
        ControlType = 570
        RealTimeData(MIO14_JianKong.控制器软件版本) = 11
        RealTimeData(MIO14_JianKong.控制器硬件版本) = 22
        Using Page As New Frm_RPU560_Data
            Page.Show()
            Run(Page, "TmrDisplay_Tick", Nothing, EventArgs.Empty)
            Assert.Equal("V 2.2", Page.Label14.Text)
            Assert.Equal("V 1.1", Page.Label15.Text)
        End Using
    End Sub
End Class
