Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

' The program keeps its state in shared modules and default form instances: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The base of every test class. It keeps the program's globals (the fields of Define, ParaSet and
''' Mod_PLCReadWrite) as the test found them and gives them back on Dispose, and it starts each
''' test on the tables that the program's start (Works) leaves. While a test runs, a timer answers the
''' program's dialogs: a message box gets Reply and its text goes to Said; any other modal dialog is
''' handed to OnDialog each time it opens, and closed when there is none or it stays open.
''' </summary>
Public Class ProgramState
    Implements IDisposable

    Private Shared ReadOnly Modules As Type() = {GetType(Define), GetType(ParaSet), GetType(Mod_PLCReadWrite)}
    Private ReadOnly Kept As New Dictionary(Of FieldInfo, Object)
    Private ReadOnly Client As ModbusTCP = Define.TCPClient

    Protected Shared ReadOnly Said As New List(Of String)
    Protected Shared Reply As DialogResult
    Protected Shared OnDialog As Action(Of Form)
    Private Shared ReadOnly Handled As New List(Of Form)
    Private Shared WithEvents Answerer As Timer

    Private StandIn As Process
    Private DataFile As String
    Private Window As FrmMain

    Public Sub New()
        For Each f In Modules.SelectMany(Function(m) m.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static))
            If f.IsLiteral Or f.IsInitOnly Then Continue For
            Dim v As Object = f.GetValue(Nothing)
            Kept(f) = If(TypeOf v Is Array, CType(v, Array).Clone(), v)
        Next
        ' The tables as Works sizes and fills them at the program's start (Works itself also reads
        ' the settings, and fonts.h beside the test host, and starts the poll timer).
        ReDim Define.IndataConfig_SYDETIX(Define.TotalConfigNum), Define.ModConfig_SYDETIX(Define.TotalConfigNum),
            Define.InitConfig_SYDETIX(Define.TotalConfigNum), Define.GetName(Define.TotalConfigNum), Define.BitData(208),
            Define.RealTimeData(299), Define.RealTimeData_SPN(80), Define.JZSJData(29), Define.JZSJData1(9),
            Define.RealTimeData_MIO14(133), Define.IndataConfig_MIO14(133), Define.ModConfig_MIO14(133), Define.InitConfig_MIO14(133)
        Initial_Value.InitConfig_Init()
        HMC9000MainF.String_To_Config(False)
        Define.InitConfig_SYDETIX.CopyTo(Define.IndataConfig_SYDETIX, 0)
        Define.InitConfig_SYDETIX.CopyTo(Define.ModConfig_SYDETIX, 0)
        Define.InitConfig_MIO14.CopyTo(Define.IndataConfig_MIO14, 0)
        Define.InitConfig_MIO14.CopyTo(Define.ModConfig_MIO14, 0)
        Initial_Value.AlarmName()
        PLC_Define.InitPLCAlarmStr()
        Said.Clear()
        Handled.Clear()
        Reply = DialogResult.OK
        OnDialog = Nothing
        If Answerer Is Nothing Then Answerer = New Timer With {.Interval = 20}
        Answerer.Start()
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        If Window IsNot Nothing Then Global.SYDETIX.My.MyProject.Forms.FrmMain = Nothing
        If Define.TCPClient IsNot Client And Define.TCPClient IsNot Nothing Then Define.TCPClient.DisConnect()
        If StandIn IsNot Nothing Then
            If Not StandIn.HasExited Then StandIn.Kill()
            StandIn.WaitForExit()
            File.Delete(DataFile)
        End If
        For Each k In Kept
            k.Key.SetValue(Nothing, k.Value)
        Next
    End Sub

    Private Shared Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Modal Then Continue For
            Dim Text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If Text IsNot Nothing Then
                Said.Add(Text.GetValue(f))
                f.DialogResult = Reply
            ElseIf OnDialog Is Nothing Or Handled.Contains(f) Then
                f.Close()
            Else
                Handled.Add(f)
                AddHandler f.FormClosed, Sub() Handled.Remove(f)
                ' Posted, so that a message box the answer opens finds this timer free.
                f.BeginInvoke(OnDialog, f)
            End If
        Next
    End Sub

    ''' <summary>The main window anew (FrmMain's default instance, as the modules reach it), shown
    ''' and loaded, with its poll timer stopped; it goes on Dispose, without Exit's settings save.</summary>
    Protected Function Main() As FrmMain
        If Window Is Nothing Then
            Global.SYDETIX.My.MyProject.Forms.FrmMain = Nothing
            Window = Global.SYDETIX.My.MyProject.Forms.FrmMain
            Window.Show()
            Window.TmrMain.Stop()
            ' Load's Works finds no fonts.h beside the test host and says so.
            Said.Clear()
        End If
        Return Window
    End Function

    ''' <summary>
    ''' Starts the controller stand-in (stubs/ControllerStandIn) on a free port of 127.0.0.1 with
    ''' the given arguments and register image (stubs/controller.dat's format), points the program's
    ''' TCP/IP link at it (OpenCom itself always dials port 502) and runs step 1 over it.
    ''' </summary>
    Protected Sub Connect(Optional ByVal Args As String = "", Optional ByVal Image As String = "")
        DataFile = Path.GetTempFileName()
        File.WriteAllText(DataFile, Image)
        Dim Exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe")
        StandIn = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ --tcp 0 --data """ & DataFile & """ " & Args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim Line As String
        Do
            Line = StandIn.StandardOutput.ReadLine()
        Loop Until Line Is Nothing OrElse Line.StartsWith("tcp ")
        Define.InitValue(2) = "TCP/IP"
        Define.Com_Err = False
        Define.ComData_Err = False
        Define.TCPClient = New ModbusTCP("127.0.0.1", CUShort(Line.Substring(Line.LastIndexOf(":") + 1)))
        Define.TCPClient.Connect()
        WaitFor(Function() Define.TCPClient.Connected)
        RunStep(0)
        Assert.Equal(1, CInt(Define.WorkNum))
    End Sub

    ''' <summary>Pumps the window messages (timers, dialogs) until Done holds, for at most 10 s.</summary>
    Protected Shared Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(10)
        Do Until Done() Or Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Assert.True(Done())
    End Sub

    ''' <summary>Runs the polling step after From, as a timer tick does once WorkNum is From.</summary>
    Protected Shared Sub RunStep(ByVal From As Byte)
        Define.WorkNum = From
        HMC9000MainF.HMC9000_Main()
    End Sub

    ''' <summary>Writes words to the controller's registers with function 6, as the program writes.</summary>
    Protected Shared Sub SetRegisters(ByVal Start As Integer, ByVal ParamArray Words() As Integer)
        For i = 0 To Words.Length - 1
            Assert.True(Common.ReadWriteData(0, 6, Start + i, Words(i), False))
        Next
    End Sub

    ''' <summary>Calls one of Target's own (private) methods, such as an event handler.</summary>
    Protected Shared Function Run(ByVal Target As Object, ByVal Name As String, ByVal ParamArray Args() As Object) As Object
        Return Target.GetType().GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Target, Args)
    End Function

    ''' <summary>Types Text into a numeric box as a keyboard does, without leaving the box.</summary>
    Protected Shared Sub TypeInto(ByVal Box As NumericUpDown, ByVal Text As String)
        Box.Controls.OfType(Of TextBox)().First().Text = Text
    End Sub

    ''' <summary>Types a file name into a save dialog and presses its Save button.</summary>
    Protected Shared Sub SaveAs(ByVal Dialog As Form, ByVal FileName As String)
        All(Of ComboBox)(Dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
        All(Of Button)(Dialog).First(Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
    End Sub

    ''' <summary>The controls of type T inside Parent, at any depth, in the order they were added.</summary>
    Protected Shared Function All(Of T As Control)(ByVal Parent As Control) As List(Of T)
        Dim Found As New List(Of T)
        For Each c As Control In Parent.Controls
            If TypeOf c Is T Then Found.Add(DirectCast(c, T))
            Found.AddRange(All(Of T)(c))
        Next
        Return Found
    End Function
End Class
