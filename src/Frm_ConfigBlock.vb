''' <summary>
''' A plain settings page: it lists the words of index ranges of IndataConfig_SYDETIX (of
''' IndataConfig_MIO14 when UseMIO14 is set), each with its index, its register name from GetName
''' and, in Chinese, its name from a Mod_Enum layout enum, and an editable value; string slots of
''' Config_string_define_CN/US get one box per language. The tree pages without a designer page of
''' their own are this class with their ranges, added in SetRange. Like the other pages it reads on
''' Load and when ReadWriteFlag = 1 on EnabledChanged, and writes back on FormClosed and when
''' ReadWriteFlag = 2. As a dialog (IsDialog) it writes only on OK.
''' </summary>
Public Class Frm_ConfigBlock
    Inherits System.Windows.Forms.Form

    Private Const CellWidth As Integer = 350
    Private Const RowHeight As Integer = 26

    Protected UseMIO14 As Boolean
    Protected IsDialog As Boolean
    Private ReadOnly WordBoxes As New List(Of KeyValuePair(Of Integer, NumericUpDown))
    Private ReadOnly StringBoxes As New List(Of KeyValuePair(Of Integer, TextBox()))
    Private Group As GroupBox
    Private GroupY, Column, ButtonX, PageY As Integer

    Public Sub New()
        ' The designer pages name the form after its class; the main window reads fr.Name.
        Name = Me.GetType().Name
    End Sub

    ''' <summary>
    ''' Adds the groups, buttons, words and strings of the page; runs once, on Load.
    ''' </summary>
    Protected Overridable Sub SetRange()
    End Sub

    Private Sub Frm_ConfigBlock_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AutoScroll = True
        PageY = 8
        AddGroup("")
        SetRange()
        EndGroup()
        If IsDialog Then
            AddDialogButton(IIf(InitValue(1) = 0, "确定", "OK"), 8, DialogResult.OK)
            AddDialogButton(IIf(InitValue(1) = 0, "取消", "Cancel"), 100, DialogResult.Cancel)
            ClientSize = New Size(3 * CellWidth + 40, Math.Min(PageY + 40, 700))
            StartPosition = FormStartPosition.CenterParent
        End If
        ReadValue()
    End Sub

    Private Sub Frm_ConfigBlock_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Flag 1 reloads from the shared data and flag 2 stores to it; the flag is then cleared.
        If Define.ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()
        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_ConfigBlock_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not IsDialog Or DialogResult = DialogResult.OK Then WriteValue()
    End Sub

    Private Sub AddDialogButton(ByVal text As String, ByVal x As Integer, ByVal result As DialogResult)
        Dim b As New Button With {.Text = text, .Location = New Point(x, PageY), .DialogResult = result}
        Controls.Add(b)
    End Sub

    ''' <summary>
    ''' Starts a new group box; the first one is used as it is when nothing was added to it yet.
    ''' </summary>
    Protected Sub AddGroup(ByVal title As String)
        If Group IsNot Nothing AndAlso Group.Controls.Count = 0 Then
            Group.Text = title
            Exit Sub
        End If
        EndGroup()
        Group = New GroupBox With {.Text = title, .Location = New Point(8, PageY), .Width = 3 * CellWidth + 16}
        Controls.Add(Group)
        GroupY = 20
        Column = 0
        ButtonX = 0
    End Sub

    Private Sub EndGroup()
        If Group Is Nothing Then Exit Sub
        If Column > 0 Or ButtonX > 0 Then GroupY += RowHeight + 4
        Group.Height = GroupY + 6
        PageY += Group.Height + 8
        Group = Nothing
    End Sub

    ''' <summary>
    ''' Adds a button on the button row of the current group.
    ''' </summary>
    Protected Sub AddButton(ByVal text As String, ByVal action As System.Action)
        Dim b As New Button With {.Text = text, .AutoSize = True, .Location = New Point(8 + ButtonX, GroupY)}
        AddHandler b.Click, Sub() action()
        Group.Controls.Add(b)
        ButtonX += b.Width + 8
    End Sub

    Private Sub NewRow()
        If ButtonX > 0 Then
            GroupY += RowHeight + 4
            ButtonX = 0
        End If
    End Sub

    ''' <summary>
    ''' Adds the words first .. first + count - 1. In Chinese a word is also named by the member of
    ''' layout enum names at (index - nameBase) Mod the enum's 总数, when it has one there.
    ''' </summary>
    Protected Sub AddWords(ByVal first As Integer, ByVal count As Integer, Optional ByVal names As Type = Nothing, Optional ByVal nameBase As Integer = 0)
        NewRow()
        For i = first To first + count - 1
            Dim text As String = CStr(i) & " "
            If Not UseMIO14 AndAlso GetName IsNot Nothing AndAlso i < GetName.Length Then text &= GetName(i)
            If names IsNot Nothing And InitValue(1) = 0 Then
                Dim offset As Integer = i - nameBase
                If [Enum].IsDefined(names, "总数") Then offset = offset Mod CInt([Enum].Parse(names, "总数"))
                If [Enum].IsDefined(names, offset) Then text &= [Enum].GetName(names, offset)
            End If
            Dim x As Integer = 8 + Column * CellWidth
            Group.Controls.Add(New Label With {.Text = text, .Location = New Point(x, GroupY + 3), .Size = New Size(CellWidth - 90, 20), .AutoEllipsis = True})
            Dim box As New NumericUpDown With {.Minimum = 0, .Maximum = 65535, .Location = New Point(x + CellWidth - 88, GroupY), .Width = 72}
            Group.Controls.Add(box)
            WordBoxes.Add(New KeyValuePair(Of Integer, NumericUpDown)(i, box))
            Column += 1
            If Column = 3 Then
                Column = 0
                GroupY += RowHeight
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds the string slots first .. first + count - 1, a Chinese and an English box each.
    ''' </summary>
    Protected Sub AddStrings(ByVal first As Integer, ByVal count As Integer)
        NewRow()
        If Column > 0 Then
            Column = 0
            GroupY += RowHeight
        End If
        For k = first To first + count - 1
            Group.Controls.Add(New Label With {.Text = IIf(InitValue(1) = 0, "字符串", "String ") & k, .Location = New Point(8, GroupY + 3), .Width = 90})
            Dim cn As New TextBox With {.Location = New Point(100, GroupY), .Width = 440}
            Dim us As New TextBox With {.Location = New Point(550, GroupY), .Width = 440}
            Group.Controls.Add(cn)
            Group.Controls.Add(us)
            StringBoxes.Add(New KeyValuePair(Of Integer, TextBox())(k, {cn, us}))
            GroupY += RowHeight
        Next
    End Sub

    Private Function Table() As UShort()
        Return IIf(UseMIO14, IndataConfig_MIO14, IndataConfig_SYDETIX)
    End Function

    Public Sub ReadValue()
        Try
            Dim words As UShort() = Table()
            For Each w In WordBoxes
                w.Value.Value = words(w.Key)
                ' Under Mono a typed text stays in the box when Value already holds the read word.
                w.Value.Text = words(w.Key)
            Next
            For Each s In StringBoxes
                s.Value(0).Text = Config_string_define_CN(s.Key)
                s.Value(1).Text = Config_string_define_US(s.Key)
            Next
        Catch ex As Exception
            MsgBox(Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    Public Sub WriteValue()
        Try
            Dim words As UShort() = Table()
            For Each w In WordBoxes
                ' Under Mono a typed value can stay out of Value once a dialog has disabled the
                ' page (Write Config asks first); the text shown is what is stored.
                w.Value.Value = Math.Min(w.Value.Maximum, Math.Max(w.Value.Minimum, CDec(Val(w.Value.Text))))
                words(w.Key) = w.Value.Value
            Next
            For Each s In StringBoxes
                Config_string_define_CN(s.Key) = s.Value(0).Text
                Config_string_define_US(s.Key) = s.Value(1).Text
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores this page, shows a designer dialog as a new instance (a default instance loads
    ''' only once) and reloads this page, so closing it does not write old values over the dialog's.
    ''' </summary>
    Protected Sub ShowDialogOf(ByVal dialog As Form)
        WriteValue()
        Using dialog
            dialog.ShowDialog()
        End Using
        ReadValue()
    End Sub

    ''' <summary>
    ''' An analog sensor page: the 45 Sensor_Config words of sensor Sensor_Frm_Num of the table
    ''' that starts at first, with its running-state and curve buttons.
    ''' </summary>
    Protected Sub AddSensor(ByVal first As Integer)
        Dim addr As Integer = first + 45 * (Sensor_Frm_Num - 1)
        AddSensorButtons(addr, True)
        AddWords(addr, 45, GetType(Sensor_Config), addr)
    End Sub

    ''' <summary>
    ''' The buttons of the analog sensor whose 45-word slot starts at addr: its running states
    ''' (Frm_SensorRange) and, when curve is set, its curve (Frm_curve).
    ''' </summary>
    Protected Sub AddSensorButtons(ByVal addr As Integer, ByVal curve As Boolean)
        AddButton(IIf(InitValue(1) = 0, "运行状态", "Running Status"), Sub()
                                                                       Sensor_Addr = addr
                                                                       ShowDialogOf(New Frm_SensorRange)
                                                                   End Sub)
        If curve Then AddButton(IIf(InitValue(1) = 0, "曲线", "Curve"), Sub() ShowCurve(addr))
    End Sub

    ''' <summary>
    ''' Opens Frm_curve on the points +29 .. +44 of the sensor at addr, typed from its words +0 .. +2.
    ''' A built-in curve saved as a custom one comes back in Curve_Index, stored as the curve type.
    ''' </summary>
    Private Sub ShowCurve(ByVal addr As Integer)
        WriteValue()
        Dim curveType As UShort = IndataConfig_SYDETIX(addr + 2)
        CurveDefine.Curve_Pro_BaseX = addr + 29
        CurveDefine.Curve_Pro_BaseY = addr + 37
        ' Sensor type 1 is pressure and 3 level (SensorType_C); the others are read as temperature.
        Select Case IndataConfig_SYDETIX(addr + 0)
            Case 1 : CurveDefine.Curve_Type = _Curve_Type.油压
            Case 3 : CurveDefine.Curve_Type = _Curve_Type.液位
            Case Else : CurveDefine.Curve_Type = _Curve_Type.温度
        End Select
        ' Channel type 0 is resistive, 1 voltage and 2 current (SensorChannelType_C).
        Select Case IndataConfig_SYDETIX(addr + 1)
            Case 1 : CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V
            Case 2 : CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA
            Case Else : CurveDefine.Curve_DefineName = _Curve_DefineName.自定义电阻曲线
        End Select
        ' Curve types 2 (custom resistance) and 13 (custom voltage) use the stored points.
        CurveDefine.Curve_User = (curveType = 2 Or curveType = 13)
        CurveDefine.Curve_Index = curveType
        CurveDefine.Curve_Name = Text
        CurveDefine.Curve_Caption = Text & IIf(InitValue(1) = 0, " 曲线", " Curve")
        Using f As New Frm_curve
            f.ShowDialog()
        End Using
        If CurveDefine.Curve_Index <> curveType Then IndataConfig_SYDETIX(addr + 2) = CurveDefine.Curve_Index
        ReadValue()
    End Sub

End Class
