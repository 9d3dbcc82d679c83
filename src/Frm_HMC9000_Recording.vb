''' <summary>
''' The recording log page (事件记录), modelled on Frm_HMC9000_Event. Read starts step 10, which fills
''' EventRecord and calls ReadLog; Clear starts step 11, which empties the grid once the
''' controller's log is cleared.
''' </summary>
Public Class Frm_HMC9000_Recording
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox18 As New GroupBox
    Friend WithEvents DataGridView1 As New DataGridView
    Friend WithEvents Panel1 As New FlowLayoutPanel
    Public WithEvents Button1 As New Button
    Public WithEvents Button3 As New Button
    Friend WithEvents Timer1 As New Timer
    Dim strName As String

    Public Sub New()
        Name = "Frm_HMC9000_Recording"
        Size = New Size(640, 560)
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.ReadOnly = True
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.ColumnCount = 4
        DataGridView1.Columns(1).Width = 260
        Panel1.Dock = DockStyle.Bottom
        Panel1.AutoSize = True
        Panel1.Controls.Add(Button1)
        Panel1.Controls.Add(Button3)
        GroupBox18.Dock = DockStyle.Fill
        GroupBox18.Controls.Add(DataGridView1)
        GroupBox18.Controls.Add(Panel1)
        Controls.Add(GroupBox18)
        Timer1.Interval = 500
    End Sub

    Private Sub Frm_HMC9000_Recording_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        DataGridView1.Rows.Clear()
        Timer1.Enabled = False
    End Sub

    Private Sub Frm_HMC9000_Recording_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both buttons start disabled until the first tick has checked the link.
        Button1.Enabled = False
        Button3.Enabled = False
        Timer1.Enabled = True
        Call Linguister()
        strName = GroupBox18.Text
    End Sub

    Public Sub Linguister()
        ' 0 selects the Chinese texts; any other value selects English.
        If InitValue(1) = 0 Then
            GroupBox18.Text = "事件记录"
            DataGridView1.Columns(0).HeaderText = "序号"
            DataGridView1.Columns(1).HeaderText = "事件项目"
            DataGridView1.Columns(2).HeaderText = "日期"
            DataGridView1.Columns(3).HeaderText = "时间"
            Button1.Text = "读记录"
            Button3.Text = "清除记录"
        Else
            GroupBox18.Text = "Event Log"
            DataGridView1.Columns(0).HeaderText = "Num"
            DataGridView1.Columns(1).HeaderText = "EventItem"
            DataGridView1.Columns(2).HeaderText = "Date"
            DataGridView1.Columns(3).HeaderText = "Time"
            Button1.Text = "Read Log"
            Button3.Text = "Clear"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Both commands stay blocked while either link error flag is set.
        If ComData_Err Or Com_Err Then
            Button1.Enabled = False
            Button3.Enabled = False
            Exit Sub
        End If
        ' While a read is pending only Clear is offered, and while a clear is pending only Read.
        Button1.Enabled = Not ComCmd.ReadRecordingLog
        Button3.Enabled = Not ComCmd.ClrRecordingLog
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The clear flag is set only after the user confirms with OK; step 11 runs next.
        If MsgBox(Info(ParaSet.info_Text.清除历史记录提示), MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.ClrRecordingLog = True
            WorkNum = 10
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        ' Disabled at once so a second click cannot queue another read; step 10 runs next.
        Button1.Enabled = False
        ComCmd.ReadRecordingLog = True
        WorkNum = 9
    End Sub

    ''' <summary>Shows EventRecord as step 10 left it, newest first, with the count in the title.</summary>
    Public Sub ReadLog()
        Button1.Enabled = True
        Dim Maxrecord As Integer = EventRecord.GetLength(0)
        If Maxrecord <= 0 Then
            GroupBox18.Text = strName
            Exit Sub
        End If
        DataGridView1.RowCount = Maxrecord
        GroupBox18.Text = strName & "(" & Maxrecord & ")"
        For i As Integer = 0 To Maxrecord - 1
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = EventRecord(i).EventItem
            DataGridView1.Item(2, i).Value = EventRecord(i).EventDate
            DataGridView1.Item(3, i).Value = EventRecord(i).EventTime
        Next
    End Sub
End Class
