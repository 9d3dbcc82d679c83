''' <summary>
''' One plain monitoring page: a grid with a label and the value of each word that step 3 of
''' HMC9000_Main polls for the page's tree tag, refreshed every 500 ms like Frm_RPU560_Data. Words
''' carry their Mod_Enum names and BitData bits their GetActionName labels. On the calibration
''' pages the calibration words can be edited, and Write sends the edited words through step 9.
''' The tree opens it through the small classes below, one per page name.
''' </summary>
Public MustInherit Class Frm_MonitorPage
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents Button1 As New Button
    Friend WithEvents TmrDisplay As New Timer
    ''' <summary>The tree tag whose polled words this page shows.</summary>
    Private ReadOnly PageTag As Integer
    ''' <summary>Edited calibration words not yet sent, by register.</summary>
    Private ReadOnly EditBuf As New Dictionary(Of Integer, UShort)
    ''' <summary>The rows of the last refresh; a register of 0 marks a row that cannot be edited.</summary>
    Private ReadOnly RowName As New List(Of String), RowValue As New List(Of String), RowAddr As New List(Of Integer)

    Protected Sub New(ByVal Tag As Integer)
        PageTag = Tag
        ' FrmMain compares fr.Name with the class name (the calibration page on a language switch).
        Name = Me.GetType().Name
        Size = New Size(520, 640)
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.RowHeadersVisible = False
        DataGridView1.ColumnCount = 2
        DataGridView1.Columns(0).Width = 300
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(1).Width = 180
        Button1.Dock = DockStyle.Bottom
        Controls.Add(DataGridView1)
        Controls.Add(Button1)
        TmrDisplay.Interval = 500
    End Sub

    Private Sub Frm_MonitorPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()
        ShowRows()
        ' Only the calibration pages have words to write.
        Button1.Visible = RowAddr.Exists(Function(a) a > 0)
        TmrDisplay.Enabled = True
    End Sub

    Private Sub Frm_MonitorPage_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing, Me.Disposed
        ' The timer belongs to no container, so a page disposed without closing stops it here.
        TmrDisplay.Enabled = False
    End Sub

    '语言切换
    Public Sub Linguister()
        ' InitValue(1) = 0 selects Chinese. Any other value selects English.
        If InitValue(1) = 0 Then
            DataGridView1.Columns(0).HeaderText = "名称"
            DataGridView1.Columns(1).HeaderText = "数值"
            Button1.Text = "写入"
        Else
            DataGridView1.Columns(0).HeaderText = "Name"
            DataGridView1.Columns(1).HeaderText = "Value"
            Button1.Text = "Write"
        End If
    End Sub

    Private Sub TmrDisplay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick
        ' A cell being edited is not overwritten.
        If Not DataGridView1.IsCurrentCellInEditMode Then ShowRows()
    End Sub

    ''' <summary>
    ''' Rebuilds the rows from the data step 3 stored for PageTag and shows them. Either link error
    ''' flag shows placeholders, as Frm_RPU560_Data does, and an edited word shows its edit until
    ''' it is written.
    ''' </summary>
    Friend Sub ShowRows()
        Dim i As Integer
        RowName.Clear()
        RowValue.Clear()
        RowAddr.Clear()
        Select Case PageTag
            Case &H110000 '状态监控: controller data and every BitData bit that is set
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.转速, HMC9000_JianKong.循环预润滑输出)
                For i = 0 To HMC9000_JianKongBitData.输入口指示1 * 16 - 1
                    If BitDataN(BitData(i \ 16), i Mod 16) Then AddRow(GetActionName(i), "1")
                Next
            Case &H110100 '输入输出: input and output bits, then the indication words of BitData
                AddBits(GetType(HMC9000_JianKong_Bit0), RealTimeData(HMC9000_JianKong.输入口1状态), "")
                AddBits(GetType(HMC9000_JianKong_Bit1), RealTimeData(HMC9000_JianKong.输入口17状态), "")
                AddBits(GetType(HMC9000_JianKong_Bit2), RealTimeData(HMC9000_JianKong.输出口1状态), "")
                For i = HMC9000_JianKongBitData.输入口指示1 * 16 To HMC9000_JianKongBitData.保留208 * 16 - 1
                    AddRow(GetActionName(i), IIf(BitDataN(BitData(i \ 16), i Mod 16), "1", "0"))
                Next
            Case &H110300 'ECU: ECU words, then the SPN/FMI words of each active code
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.ECU报警个数, HMC9000_JianKong.SCR后排温)
                AddWords(GetType(SPNAlarm), RealTimeData_SPN, SPNAlarm.SPN报警个数, SPNAlarm.SPN报警个数)
                ' Four words per code as SPNAlarm names them: SPNn_1, SPNn_2, FMIn_1, FMIn_2.
                For i = 0 To Math.Min(RealTimeData_SPN(0), (SPNAlarm.总数 - 1) \ 4) * 4 - 1
                    AddRow(IIf(i Mod 4 < 2, "SPN", "FMI") & (i \ 4 + 1) & "_" & (i Mod 2 + 1), CStr(RealTimeData_SPN(i + 1)))
                Next
            Case &H111000 'AIN8
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.AIN8传感器1数据_1, HMC9000_JianKong.AIN8传感器8数据_4)
                AddModuleFlags()
            Case &H112000 'AIN23
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.AIN23传感器1数据_1, HMC9000_JianKong.AIN23传感器23数据_2)
                AddModuleFlags()
            Case &H113000 'DIN16
                AddBits(Nothing, RealTimeData(HMC9000_JianKong.DIN16A_1输入口状态), "DIN16A_1输入口")
                AddBits(Nothing, RealTimeData(HMC9000_JianKong.DIN16A_2输入口状态), "DIN16A_2输入口")
                AddModuleFlags()
            Case &H114000 'DOUT16
                AddBits(Nothing, RealTimeData(HMC9000_JianKong.DOUT16B_1输出口状态), "DOUT16B_1输出口")
                AddBits(Nothing, RealTimeData(HMC9000_JianKong.DOUT16B_2输出口状态), "DOUT16B_2输出口")
                AddModuleFlags()
            Case &H115000 'AIN16M01
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.AIN16M01传感器1数据, HMC9000_JianKong.AIN16M01输出电流3)
                AddModuleFlags()
            Case &H116000 '差值/平均值
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.传感器差值通道1数据, HMC9000_JianKong.传感器平均值通道3数据)
                AddModuleFlags()
            Case &H121000 '数据校准: the 30 calibration words at 7800, then the readings they act on
                AddWords(GetType(CompanyJZ), JZSJData, 0, CompanyJZ.总数 - 1, 0, CompanyJZAddr)
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.传感器1数据, HMC9000_JianKong.充电机电压)
                AddWords(GetType(HMC9000_JianKong), RealTimeData, HMC9000_JianKong.传感器1电阻, HMC9000_JianKong.传感器10电压)
            Case &H120000 '日期/时间: the counters and clock as polled, written to their CompanyJZ words
                Dim Polled() As Integer = {HMC9000_JianKong.累计开机次数, HMC9000_JianKong.累计运行时间小时高位, HMC9000_JianKong.累计运行时间小时低位,
                    HMC9000_JianKong.控制器时间年, HMC9000_JianKong.控制器时间月, HMC9000_JianKong.控制器时间日, HMC9000_JianKong.控制器时间星期,
                    HMC9000_JianKong.控制器时间时, HMC9000_JianKong.控制器时间分, HMC9000_JianKong.控制器时间秒}
                For i = 0 To Polled.Length - 1
                    AddRow([Enum].GetName(GetType(CompanyJZ), CompanyJZ.开机次数 + i), CStr(RealTimeData(Polled(i))), CompanyJZAddr + CompanyJZ.开机次数 + i)
                Next
            Case &H210000 'RPU560B校准: module data and settings, then the six calibration words at 12416
                AddWords(GetType(MIO14_JianKong), RealTimeData, 0, MIO14_JianKong.总数 - 1)
                AddWords(GetType(MIO14SensorJZ), JZSJData1, 0, MIO14SensorJZ.总数 - 1, 0, MIO14Addr + MIO14_Config.传感器1电阻)
                AddWords(GetType(MIO14_Config), RealTimeData_MIO14, 0, MIO14_Config.传感器1电阻 - 1)
        End Select

        DataGridView1.RowCount = RowName.Count
        For i = 0 To RowName.Count - 1
            DataGridView1.Item(0, i).Value = RowName(i)
            DataGridView1.Item(1, i).ReadOnly = (RowAddr(i) = 0)
            If ComData_Err Or Com_Err Then
                DataGridView1.Item(1, i).Value = "- - -"
            ElseIf EditBuf.ContainsKey(RowAddr(i)) Then
                DataGridView1.Item(1, i).Value = CStr(EditBuf(RowAddr(i)))
            Else
                DataGridView1.Item(1, i).Value = RowValue(i)
            End If
        Next
        Button1.Enabled = EditBuf.Count > 0 And ComCmd.WriteJZData = 0 And Not (ComData_Err Or Com_Err)
    End Sub

    Private Sub AddRow(ByVal Name As String, ByVal Value As String, Optional ByVal Addr As Integer = 0)
        RowName.Add(Name)
        RowValue.Add(Value)
        RowAddr.Add(Addr)
    End Sub

    ''' <summary>
    ''' Adds Data(Base + i) for each member i from First to Last of EnumType that has a name other
    ''' than 保留. With Addr given the word can be edited and is written to register Addr + i.
    ''' </summary>
    Private Sub AddWords(ByVal EnumType As Type, ByVal Data() As UShort, ByVal First As Integer, ByVal Last As Integer, Optional ByVal Base As Integer = 0, Optional ByVal Addr As Integer = 0)
        For i = First To Last
            Dim Name As String = [Enum].GetName(EnumType, i)
            If Name Is Nothing OrElse Name.StartsWith("保留") Then Continue For
            If Addr = 0 Then
                AddRow(Name, GetMonitorValue(Data(Base + i)))
            Else
                AddRow(Name, CStr(Data(Base + i)), Addr + i)
            End If
        Next
    End Sub

    ''' <summary>Adds the 16 bits of Word, named by BitEnum or else by Prefix and the bit number from 1.</summary>
    Private Sub AddBits(ByVal BitEnum As Type, ByVal Word As UShort, ByVal Prefix As String)
        For i = 0 To 15
            AddRow(If(BitEnum Is Nothing, Prefix & (i + 1), [Enum].GetName(BitEnum, i)), IIf(BitDataN(Word, i), "1", "0"))
        Next
    End Sub

    ''' <summary>The module enable words (5707-5721) that step 3 keeps for the extension module pages.</summary>
    Private Sub AddModuleFlags()
        AddWords(GetType(HMC9000_Config_Module), ModConfig_SYDETIX, HMC9000_Config_Module.SYDETIXRM模块使能, HMC9000_Config_Module.MIO14模块使能, 118)
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim Value As Integer
        ' An entry that is not a word (0 to 65535) is dropped, and the polled value shows again.
        If Integer.TryParse(CStr(DataGridView1.Item(1, e.RowIndex).Value), Value) AndAlso Value >= 0 AndAlso Value <= 65535 Then
            EditBuf(RowAddr(e.RowIndex)) = CUShort(Value)
        End If
        ShowRows()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Step 9 writes JZDataBuf(i) to register JZAddrBuf(i); a nonzero WriteJZData starts it. With
        ' one word, step 9 writes to WriteJZData itself, which is that word's register.
        Dim i As Integer = 0
        If EditBuf.Count = 0 Then Exit Sub
        ReDim JZDataBuf(EditBuf.Count - 1)
        ReDim JZAddrBuf(EditBuf.Count - 1)
        For Each Word In EditBuf
            JZAddrBuf(i) = Word.Key
            JZDataBuf(i) = Word.Value
            i += 1
        Next
        EditBuf.Clear()
        ComCmd.WriteJZData = JZAddrBuf(0)
        WorkNum = 8
        ShowRows()
    End Sub
End Class

''' <summary>SYDETIXA/S data and the alarms set (&amp;H110000).</summary>
Public Class Frm_HMC9000_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H110000)
    End Sub
End Class

''' <summary>Input and output states (&amp;H110100).</summary>
Public Class Frm_HMC9000_IO
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H110100)
    End Sub
End Class

''' <summary>ECU data and SPN codes (&amp;H110300).</summary>
Public Class Frm_HMC9000_ECUData
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H110300)
    End Sub
End Class

''' <summary>AIN8 module readings (&amp;H111000).</summary>
Public Class Frm_AIN8_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H111000)
    End Sub
End Class

''' <summary>AIN23 module readings (&amp;H112000).</summary>
Public Class Frm_AIN23_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H112000)
    End Sub
End Class

''' <summary>DIN16A module inputs (&amp;H113000).</summary>
Public Class Frm_DIN16_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H113000)
    End Sub
End Class

''' <summary>DOUT16B module outputs (&amp;H114000).</summary>
Public Class Frm_DOUT16_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H114000)
    End Sub
End Class

''' <summary>AIN16-M01 module readings (&amp;H115000).</summary>
Public Class Frm_AIN16_M01_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H115000)
    End Sub
End Class

''' <summary>Difference and average channels (&amp;H116000).</summary>
Public Class Frm_DifAve_Data
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H116000)
    End Sub
End Class

''' <summary>Voltage, current and resistance calibration words (&amp;H121000).</summary>
Public Class Frm_Calibrate_VoltCurrent
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H121000)
    End Sub
End Class

''' <summary>Controller clock, run hours and start count (&amp;H120000).</summary>
Public Class Frm_Calibrate_DateTime
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H120000)
    End Sub
End Class

''' <summary>MIO14 (RPU560B) data and calibration words (&amp;H210000).</summary>
Public Class Frm_Calibrate_560B
    Inherits Frm_MonitorPage
    Public Sub New()
        MyBase.New(&H210000)
    End Sub
End Class
