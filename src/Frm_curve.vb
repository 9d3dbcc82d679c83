' Edits an eight-point X/Y curve on a TeeChart chart, paired with eight X and eight Y
' NumericUpDown spinners, and writes the result into IndataConfig_SYDETIX. On load the points come
' either from a built-in table of fixed-width strings or from IndataConfig_SYDETIX. They pass
' through Initial_Caure into DisCurve.Points, then into the spinners and the chart series.
' Dragging a point, typing in a spinner, picking a point count in ComboBox1 and pressing the unit
' button all keep the series and the spinners in step, and the IsLoad flag mutes the spinner
' handlers while values are set in bulk. The Y unit label in Tools(1) also serves as state: the
' unit button reads it to pick the next conversion, and Button1 reads it to choose how Y is
' converted before storing.
Imports AxTeeChart
Imports System.Windows.Forms.NumericUpDown

Public Class Frm_curve
    ''' <summary>
    ''' Built-in curve tables filled by Initial_CurvePoint (Edit_OilIn_Curve, Edit_TemIn_Curve and
    ''' Edit_FuelIn_Curve). Row 0 holds the X values and row 1 the Y values of column Curve_Index,
    ''' each as one string of eight right-aligned fields five characters wide.
    ''' </summary>
    Public Edit_OilIn_Curve(,) As String
    Public Edit_TemIn_Curve(,) As String
    Public Edit_FuelIn_Curve(,) As String
    Public Edit_MPaIn_Curve(,) As String
    Public Edit_FlowIn_Curve(,) As String   '液体流量
    Public Edit_FlowGeneral_Curve(,) As String


    ''' <summary>
    ''' Index of the chart point being dragged, or -1 while no point is held; the mouse-down handler
    ''' sets it and mouse-up clears it.
    ''' </summary>
    Private CurrentPoint As Short
    Private frmTagStr As String
    ''' <summary>
    ''' Current extents of the plotted points, used to size the chart axes. Refurbish_display resets
    ''' MaxX and MaxY to 0 but only lowers MinX and MinY; the spinner handlers overwrite all four
    ''' with freshly computed values.
    ''' </summary>
    Private MaxX, MinX, MaxY, MinY As Double
    ''' <summary>
    ''' Spinner pairs by point index: XNums(i) and YNums(i) edit point i and series point i. Load
    ''' fills them so NumericUpDown1 to 8 are X and NumericUpDown9 to 16 are Y, which the name-based
    ''' index lookups in the handlers depend on.
    ''' </summary>
    Private XNums() As NumericUpDown
    Private YNums() As NumericUpDown
    ''' <summary>
    ''' While False, the spinner ValueChanged handlers return at once, so values written in bulk
    ''' during load or by the default button do not each reorder X or redraw the chart.
    ''' </summary>
    Private IsLoad As Boolean = False      '初始加载完毕标志
    ''' <summary>
    ''' Number of points in use, read from ComboBox1; spinner slots from XYNums to 7 are hidden and
    ''' mirror the last visible point.
    ''' </summary>
    Private XYNums As Byte                 '坐标个数

    ''' <summary>
    ''' Clamp limits for dragged points and spinner ranges, set at the top of Frm_curve_Load before
    ''' any spinner is configured.
    ''' </summary>
    Private MaxX_Value As Double          '最大X值
    Private MaxY_Value As Double          '最大Y值

    Private MinX_Value As Double          '最小X值
    Private MinY_Value As Double          '最小Y值

    Private Sub Frm_curve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    '窗体加载
    Private Sub Frm_curve_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' These must be set before SetNumsPoint_Value copies them into the spinner Minimum and
        ' Maximum and before any drag clamps against them.
        MinX_Value = 0
        MaxX_Value = 6000
        MinY_Value = -50
        MaxY_Value = 10000

        ' InitValue(1) = 0 selects the Chinese texts, any other value the English ones.
        If InitValue(1) = 0 Then
            Button3.Text = "单位"
            Button1.Text = "确定"
            Button2.Text = "取消"
            Button4.Text = "默认值"

            GroupBox1.Text = "坐标个数"
            GroupBox2.Text = "坐标值"

            Label1.Text = "注：在曲线界面按下鼠标右键，可拖动显示区域"
        Else
            Button3.Text = "Unit"
            Button1.Text = "Ok"
            Button2.Text = "Cancel"
            Button4.Text = "Default"

            GroupBox1.Text = "Points"
            GroupBox2.Text = "Coordinate"

            Label1.Text = "Remark:Click and drag the right mouse              button in the coordinate area enable        users to drag the display area."
        End If

        ' The built-in tables must exist before Initial_Caure reads a column from them.
        Initial_CurvePoint()

        ' The arrays must exist before SetNumsPoint_Value and any spinner handler index into them.
        XNums = New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3, NumericUpDown4, NumericUpDown5, NumericUpDown6, NumericUpDown7, NumericUpDown8}
        YNums = New NumericUpDown() {NumericUpDown9, NumericUpDown10, NumericUpDown11, NumericUpDown12, NumericUpDown13, NumericUpDown14, NumericUpDown15, NumericUpDown16}

        Me.Text = CurveDefine.Curve_Caption
        AxTChart1.Header.Text(0) = CurveDefine.Curve_Name

        ' Only the two 自定义 input kinds show the default-values button. 自定义0_5V labels its X axis
        ' with one decimal place because its X values are shown in tenths.
        If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
            Button4.Visible = True
        ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "##0.0"
            Button4.Visible = True
        Else
            AxTChart1.Series(0).ValueFormat = "0"
            AxTChart1.Axis.Bottom.Labels.ValueFormat = "0"
            Button4.Visible = False
        End If

        ' Initial_Caure fills and clamps DisCurve.Points, then SetNumsPoint_Value copies them into
        ' the spinners while IsLoad is still False, so no ValueChanged handler acts on those
        ' writes.
        Initial_Caure()
        SetNumsPoint_Value()

        ' GetXYnums counts the points after dropping repeated trailing ones. When this text
        ' selects a ComboBox1 entry, its SelectedIndexChanged handler sets XYNums, hides the spare
        ' slots and draws the series.
        CurrentPoint = -1
        ComboBox1.Text = GetXYnums()

        ' Set last, so that spinner edits from here on reach the chart.
        IsLoad = True
    End Sub

    ''' <summary>
    ''' Copies DisCurve.Points into the spinners. For 自定义0_5V the X spinners take one decimal in
    ''' steps of 0.1 and show the stored X divided by 10, so a stored 45 appears as 4.5; Button1
    ''' multiplies by 10 again when saving. In the other branch only the Y spinners get the -50 to
    ''' 10000 range, the same bounds that Initial_Caure and GetValue_Y clamp Y to.
    ''' </summary>
    Private Sub SetNumsPoint_Value()
        Dim Num As NumericUpDown
        Dim i As Byte
        If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
            For Each Num In XNums
                Num.DecimalPlaces = 1
                Num.Increment = 0.1
                Num.Minimum = MinX_Value
                Num.Maximum = MaxX_Value
            Next

            For i = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X / 10
                YNums(i).Value = Cint16(DisCurve.Points(i).Y)

            Next
        Else

            For Each Num In YNums
                Num.Minimum = MinY_Value
                Num.Maximum = MaxY_Value

            Next


            For i = 0 To 7
                XNums(i).Value = DisCurve.Points(i).X
                YNums(i).Value = Cint16(DisCurve.Points(i).Y)

            Next
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds series 0 from the first XYNums spinner pairs and sets both axis ranges with a
    ''' margin: bottom from MinX*0.8-5 to MaxX*1.1, left from MinY*0.8-5 to MaxY*1.2. For X values
    ''' 15 to 200 with MinX at 0, the bottom axis runs from -5 to 220.
    ''' </summary>
    Private Sub Refurbish_display()
        Dim i As Byte
        AxTChart1.ClipPoints = True
        AxTChart1.Series(0).Clear()
        ' Only the maxima restart at 0. MinX and MinY keep their earlier values and can only be
        ' lowered here, so with positive data the lower axis bound stays at or below -5.
        MaxX = 0
        MaxY = 0
        For i = 0 To XYNums - 1
            ' Points are added in spinner order, so series index i matches XNums(i) and YNums(i);
            ' the mouse and spinner handlers rely on that mapping.
            AxTChart1.Series(0).AddXY(XNums(i).Value, YNums(i).Value, "", 255)

            If MaxX < XNums(i).Value Then MaxX = XNums(i).Value
            If MinX > XNums(i).Value Then MinX = XNums(i).Value

            If MaxY < YNums(i).Value Then MaxY = YNums(i).Value
            If MinY > YNums(i).Value Then MinY = YNums(i).Value
        Next

        AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)
        AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.2)

        AxTChart1.Series(0).Cursor = 2020

    End Sub

    ''' <summary>
    ''' Clicked returns the index of the point under the mouse, or a negative value when none is
    ''' hit. Zoom is turned off while a point is held, so the drag is not also taken as a zoom.
    ''' </summary>
    Private Sub AxTChart1_OnMouseDown(sender As Object, e As AxTeeChart.ITChartEvents_OnMouseDownEvent) Handles AxTChart1.OnMouseDown

        CurrentPoint = AxTChart1.Series(0).Clicked(e.x, e.y)    'Clicked(short, short)   返回点的索引

        If CurrentPoint < 0 Then
            AxTChart1.Zoom.Enable = True
        Else
            AxTChart1.Zoom.Enable = False
        End If


    End Sub

    ''' <summary>
    ''' While a point is held, moves it to the mouse position converted to axis values, clamps it,
    ''' and then writes it back to the matching spinners.
    ''' </summary>
    Private Sub AxTChart1_OnMouseMove(sender As Object, e As AxTeeChart.ITChartEvents_OnMouseMoveEvent) Handles AxTChart1.OnMouseMove
        Dim SourceS As TeeChart.ISeries

        SourceS = AxTChart1.Series(0)
        If CurrentPoint > -1 Then
            ' Y above MaxY_Value is capped at MaxY_Value. A value between 0 and the left axis
            ' minimum is raised to that minimum, and anything below MinY_Value is raised to
            ' MinY_Value.
            If SourceS.YScreenToValue(e.y) > MaxY_Value Then
                SourceS.PointValue(CurrentPoint) = MaxY_Value
            ElseIf SourceS.YScreenToValue(e.y) < AxTChart1.Axis.Left.Minimum And SourceS.YScreenToValue(e.y) > 0 Then
                SourceS.PointValue(CurrentPoint) = AxTChart1.Axis.Left.Minimum
            ElseIf SourceS.YScreenToValue(e.y) < MinY_Value Then
                SourceS.PointValue(CurrentPoint) = MinY_Value
            Else
                SourceS.PointValue(CurrentPoint) = SourceS.YScreenToValue(e.y)
            End If

            ' X follows the same pattern, with MaxX_Value as the top and 0 as the floor.
            If SourceS.XScreenToValue(e.x) > MaxX_Value Then
                SourceS.ValueLists(0).Value(CurrentPoint) = MaxX_Value
            ElseIf SourceS.XScreenToValue(e.x) < AxTChart1.Axis.Bottom.Minimum And SourceS.XScreenToValue(e.x) > 0 Then
                SourceS.ValueLists(0).Value(CurrentPoint) = AxTChart1.Axis.Bottom.Minimum
            ElseIf SourceS.XScreenToValue(e.x) < 0 Then
                SourceS.ValueLists(0).Value(CurrentPoint) = 0
            Else
                SourceS.ValueLists(0).Value(CurrentPoint) = SourceS.XScreenToValue(e.x)
            End If

            ' Keeps X non-decreasing along the curve. A point dragged left of its previous
            ' neighbour takes that neighbour's X, and one dragged past the next point takes the
            ' next point's X. With neighbours at 30 and 86, a drag to 20 leaves the point at 30.
            If (CurrentPoint > 0) And (SourceS.ValueLists(0).Value(CurrentPoint - 1) > SourceS.XScreenToValue(e.x)) Then
                SourceS.ValueLists(0).Value(CurrentPoint) = SourceS.ValueLists(0).Value(CurrentPoint - 1)
            ElseIf (CurrentPoint < XYNums - 1) And (SourceS.ValueLists(0).Value(CurrentPoint + 1) < SourceS.XScreenToValue(e.x)) Then
                SourceS.ValueLists(0).Value(CurrentPoint) = SourceS.ValueLists(0).Value(CurrentPoint + 1)
            End If

            AxTChart1.Repaint()

            ' Writing the spinners raises their ValueChanged handlers, which reapply the ordering
            ' and resize the axes. Format rounds X to one decimal for 自定义0_5V and to a whole
            ' number otherwise.
            If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                XNums(CurrentPoint).Value = Format(SourceS.ValueLists(0).Value(CurrentPoint), "0.0")
                YNums(CurrentPoint).Value = SourceS.PointValue(CurrentPoint)
            Else
                XNums(CurrentPoint).Value = Format(SourceS.ValueLists(0).Value(CurrentPoint), "0")
                YNums(CurrentPoint).Value = SourceS.PointValue(CurrentPoint)
            End If

        End If
        SourceS = Nothing
    End Sub

    ''' <summary>
    ''' Ends any drag, so later mouse moves leave the points alone.
    ''' </summary>
    Private Sub AxTChart1_OnMouseUp(sender As Object, e As AxTeeChart.ITChartEvents_OnMouseUpEvent) Handles AxTChart1.OnMouseUp

        CurrentPoint = -1
        AxTChart1.Repaint()


    End Sub

    '实际区域初始化
    Private Sub Initial_Caure()
        ' Makes room for exactly eight points, whatever count the user later picks.
        ReDim DisCurve.Points(7)
        Dim i As Byte

        ' Each curve type reads its own table (_Curve_Type.调速 reuses Edit_FuelIn_Curve) and sets
        ' the Y unit label in Tools(1), which Button3 and Button1 later read back as the current
        ' unit.
        If CurveDefine.Curve_Type = _Curve_Type.油压 Then
            ' Only 油压 and 温度 turn the unit button on here; these are the two types whose units
            ' Button3_Click converts.
            Button3.Visible = True
            ' When Curve_User is False, the curve comes from the built-in table column
            ' Curve_Index. Otherwise it comes from eight consecutive entries of
            ' IndataConfig_SYDETIX at Curve_Pro_BaseX and Curve_Pro_BaseY.
            If CurveDefine.Curve_User = False Then

                For i = 0 To 7
                    ' Point i is the five-character field starting at i*5+1. For
                    ' Edit_OilIn_Curve(0, 0) and i = 1 that field is "   30", which Val turns into
                    ' 30.
                    DisCurve.Points(i).X = Val(Mid(Edit_OilIn_Curve(0, CurveDefine.Curve_Index), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_OilIn_Curve(1, CurveDefine.Curve_Index), i * 5 + 1, 5))

                Next
            Else
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i)
                    DisCurve.Points(i).Y = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i)
                Next

            End If
            ' The 油压 curve starts in kPa, the unit Button1 stores without conversion.
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
        ElseIf CurveDefine.Curve_Type = _Curve_Type.温度 Then
            Button3.Visible = True
            If CurveDefine.Curve_User = False Then

                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_TemIn_Curve(0, CurveDefine.Curve_Index), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_TemIn_Curve(1, CurveDefine.Curve_Index), i * 5 + 1, 5))

                Next
            Else

                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i)
                    DisCurve.Points(i).Y = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i)
                Next

            End If
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
        ElseIf CurveDefine.Curve_Type = _Curve_Type.液位 Then

            If CurveDefine.Curve_User = False Then
                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, CurveDefine.Curve_Index), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, CurveDefine.Curve_Index), i * 5 + 1, 5))
                Next

            Else
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i)
                    DisCurve.Points(i).Y = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i)
                Next


            End If
            AxTChart1.Tools(1).asAnnotation.Text = "％"

        ElseIf CurveDefine.Curve_Type = _Curve_Type.调速 Then
            If CurveDefine.Curve_User = False Then
                For i = 0 To 7
                    DisCurve.Points(i).X = Val(Mid(Edit_FuelIn_Curve(0, CurveDefine.Curve_Index), i * 5 + 1, 5))
                    DisCurve.Points(i).Y = Val(Mid(Edit_FuelIn_Curve(1, CurveDefine.Curve_Index), i * 5 + 1, 5))

                Next
            Else
                For i = 0 To 7
                    DisCurve.Points(i).X = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i)
                    DisCurve.Points(i).Y = IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i)

                Next

            End If

            AxTChart1.Tools(1).asAnnotation.Text = "0.1 m³/h"

        End If

        ' The X unit label depends only on the input kind, not on the curve type.
        If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
            AxTChart1.Tools(2).asAnnotation.Text = "mA"
        ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
            AxTChart1.Tools(2).asAnnotation.Text = "V"
        Else
            AxTChart1.Tools(2).asAnnotation.Text = "Ω(Ohm)"
        End If

        ' Clamps every loaded point to X at most 6000 and Y within -50 to 10000, the limits set in
        ' Frm_curve_Load.
        For i = 0 To 7
            If DisCurve.Points(i).X > 6000 Then DisCurve.Points(i).X = 6000
            If Cint16(DisCurve.Points(i).Y) < -50 Then DisCurve.Points(i).Y = Cuint16(-50)
            If Cint16(DisCurve.Points(i).Y) > 10000 Then DisCurve.Points(i).Y = 10000
        Next

    End Sub

    ''' <summary>
    ''' Closes without writing anything to IndataConfig_SYDETIX.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    '上下限修正
    Private Function GetValue_Y(tempDou As Double) As Double
        ' For example, a converted 12000 becomes 10000 and -80 becomes -50, which keeps the value
        ' inside the Y spinner range.
        If tempDou < -50 Then
            tempDou = -50
        End If
        If tempDou > 10000 Then
            tempDou = 10000
        End If
        GetValue_Y = tempDou
    End Function

    ''' <summary>
    ''' Stores all eight spinner pairs into IndataConfig_SYDETIX at Curve_Pro_BaseX + i and
    ''' Curve_Pro_BaseY + i, including the hidden slots that SetOtherValue filled with the last
    ''' visible point. X is stored as shown, or times 10 for 自定义0_5V (4.5 becomes 45). Y is
    ''' converted back from the unit on the Tools(1) label, clamped by GetValue_Y and rounded with
    ''' CInt.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim i As Byte

        If CurveDefine.Curve_Type = _Curve_Type.油压 Then
            ' psi goes back to kPa by /14.5*100, so 145 psi is stored as 1000; bar goes back by
            ' *100, so 2.5 bar is stored as 250. If the label holds none of the three units,
            ' nothing is written for this type.
            If AxTChart1.Tools(1).asAnnotation.Text = "psi" Then
                For i = 0 To 7

                    If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                    Else
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                    End If
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value / 14.5 * 100)))
                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
                For i = 0 To 7
                    If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                    Else
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                    End If
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value)))

                Next
            ElseIf AxTChart1.Tools(1).asAnnotation.Text = "bar" Then
                For i = 0 To 7

                    If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                    Else
                        IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                    End If

                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value * 100)))

                Next
            End If
        ElseIf CurveDefine.Curve_Type = _Curve_Type.温度 Then

            For i = 0 To 7
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                Else
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                End If
                ' °F goes back to °C: 212 becomes (212-32)/1.8 = 100.
                If AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y((YNums(i).Value - 32) / 1.8)))

                Else
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value)))
                End If

            Next

        ElseIf CurveDefine.Curve_Type = _Curve_Type.液位 Then

            For i = 0 To 7
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                Else
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                End If
                IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value)))
            Next

        ElseIf CurveDefine.Curve_Type = _Curve_Type.调速 Then

            For i = 0 To 7
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value * 10
                Else
                    IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseX + i) = XNums(i).Value
                End If
                IndataConfig_SYDETIX(CurveDefine.Curve_Pro_BaseY + i) = Cuint16(CInt(GetValue_Y(YNums(i).Value)))
            Next

        End If


        ' For a built-in curve, Curve_Index is moved to 13 for a 自定义0_5V 油压 curve and to 2 in
        ' every other case; Curve_User itself is not changed here.
        If CurveDefine.Curve_User = False Then


            If CurveDefine.Curve_Type = _Curve_Type.油压 Then
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    CurveDefine.Curve_Index = 13
                Else
                    CurveDefine.Curve_Index = 2
                End If
            Else
                CurveDefine.Curve_Index = 2
            End If

        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Sets the decimal places on the Y spinners and a step of one unit in the last shown digit: 0
    ''' gives a step of 1, 2 gives 0.01.
    ''' </summary>
    Private Sub SetYNumsPoint(ByVal points As Integer)
        Dim Num As NumericUpDown
        For Each Num In YNums
            Num.DecimalPlaces = points
            Num.Increment = IIf(points = 0, 1, 1 / (10 ^ points))
        Next
    End Sub
    ''' <summary>
    ''' Cycles the Y unit shown on the chart: psi to kPa to bar to psi for pressure, and °C to °F
    ''' and back for temperature. Each series point is converted through GetValue_Y and the Y
    ''' spinner decimals are adjusted. The current unit is read from the Tools(1) label, so that
    ''' text must match these strings exactly; X values are written back unchanged.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim i As Integer
        If AxTChart1.Tools(1).asAnnotation.Text = "psi" Then
            AxTChart1.Tools(1).asAnnotation.Text = "kPa"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' psi to kPa: 14.5 psi becomes 100 kPa. The axis lower bound first adds back the 5
                ' margin, converts, then subtracts it again, so -5 stays -5.
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 14.5 * 100.0)
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 14.5 * 100 - 5, AxTChart1.Axis.Left.Maximum / 14.5 * 100)
            AxTChart1.Series(0).ValueFormat = "0"
            SetYNumsPoint(0)
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "kPa" Then
            AxTChart1.Tools(1).asAnnotation.Text = "bar"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' kPa to bar divides by 100 and shows two decimals, so 250 kPa reads 2.5 bar. The
                ' axis margin shrinks to 1 in bar, turning a lower bound of -5 into -1.
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) / 100.0)
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 5) / 100 - 1, AxTChart1.Axis.Left.Maximum / 100)
            AxTChart1.Series(0).ValueFormat = "##0.##"
            SetYNumsPoint(2)
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "bar" Then
            AxTChart1.Tools(1).asAnnotation.Text = "psi"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' bar to psi multiplies by 14.5, and a lower bound of -1 maps back to -5.
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 14.5)
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 14.5 - 5, AxTChart1.Axis.Left.Maximum * 14.5)
            AxTChart1.Series(0).ValueFormat = "0"
            SetYNumsPoint(0)
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°C" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°F"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                ' °C to °F: 100 becomes 100*1.8+32 = 212.
                AxTChart1.Series(0).PointValue(i) = GetValue_Y(AxTChart1.Series(0).PointValue(i) * 1.8 + 32)
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1) * 1.8 + 32 - 5, AxTChart1.Axis.Left.Maximum * 1.8 + 32)
            AxTChart1.Series(0).ValueFormat = "0"
            SetYNumsPoint(0)
        ElseIf AxTChart1.Tools(1).asAnnotation.Text = "°F" Then
            AxTChart1.Tools(1).asAnnotation.Text = "°C"
            For i = 0 To 7
                AxTChart1.Series(0).ValueLists(0).Value(i) = AxTChart1.Series(0).ValueLists(0).Value(i)
                AxTChart1.Series(0).PointValue(i) = GetValue_Y((AxTChart1.Series(0).PointValue(i) - 32) / 1.8)
            Next
            AxTChart1.Axis.Left.SetMinMax((AxTChart1.Axis.Left.Minimum + 1 - 32) / 1.8 - 5, (AxTChart1.Axis.Left.Maximum - 32) / 1.8)
            AxTChart1.Series(0).ValueFormat = "0"
            SetYNumsPoint(0)
        End If

        ' These spinner writes raise the Y ValueChanged handler, which also updates the series.
        ' Refurbish_display then recomputes both axis ranges from the spinners, replacing the
        ' ranges set above.
        For i = 0 To XYNums - 1
            XNums(i).Value = AxTChart1.Series(0).ValueLists(0).Value(i)
            YNums(i).Value = AxTChart1.Series(0).PointValue(i)

        Next
        SetOtherValue()
        Refurbish_display()

    End Sub

    ''' <summary>
    ''' Loads fixed two-point defaults for the 自定义 input kinds: a start point plus the end point
    ''' repeated in slots 1 to 7, with ComboBox1 set to 2. For 温度 and 油压 the label is reset to °C or
    ''' kPa first, so the default Y values are in that unit; 液位 and 调速 leave the label as it is. For
    ''' a combination not listed, DisCurve.Points keep their values, but the spinners are still
    ''' rewritten from them below.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim i As Byte, XBase As Byte

        Select Case CurveDefine.Curve_Type
            Case _Curve_Type.温度
                AxTChart1.Tools(1).asAnnotation.Text = "°C"

                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
                    ' This text change runs before the spinners are rewritten, so any redraw it
                    ' triggers still uses the old values until Refurbish_display at the end.
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 40
                    DisCurve.Points(1).X = 200
                    DisCurve.Points(2).X = 200
                    DisCurve.Points(3).X = 200
                    DisCurve.Points(4).X = 200
                    DisCurve.Points(5).X = 200
                    DisCurve.Points(6).X = 200
                    DisCurve.Points(7).X = 200

                    DisCurve.Points(0).Y = 35
                    DisCurve.Points(1).Y = 120
                    DisCurve.Points(2).Y = 120
                    DisCurve.Points(3).Y = 120
                    DisCurve.Points(4).Y = 120
                    DisCurve.Points(5).Y = 120
                    DisCurve.Points(6).Y = 120
                    DisCurve.Points(7).Y = 120
                ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 0
                    DisCurve.Points(1).X = 500
                    DisCurve.Points(2).X = 500
                    DisCurve.Points(3).X = 500
                    DisCurve.Points(4).X = 500
                    DisCurve.Points(5).X = 500
                    DisCurve.Points(6).X = 500
                    DisCurve.Points(7).X = 500

                    DisCurve.Points(0).Y = 35
                    DisCurve.Points(1).Y = 120
                    DisCurve.Points(2).Y = 120
                    DisCurve.Points(3).Y = 120
                    DisCurve.Points(4).Y = 120
                    DisCurve.Points(5).Y = 120
                    DisCurve.Points(6).Y = 120
                    DisCurve.Points(7).Y = 120
                End If
            Case _Curve_Type.油压
                AxTChart1.Tools(1).asAnnotation.Text = "kPa"

                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 40
                    DisCurve.Points(1).X = 200
                    DisCurve.Points(2).X = 200
                    DisCurve.Points(3).X = 200
                    DisCurve.Points(4).X = 200
                    DisCurve.Points(5).X = 200
                    DisCurve.Points(6).X = 200
                    DisCurve.Points(7).X = 200

                    DisCurve.Points(0).Y = 0
                    DisCurve.Points(1).Y = 1000
                    DisCurve.Points(2).Y = 1000
                    DisCurve.Points(3).Y = 1000
                    DisCurve.Points(4).Y = 1000
                    DisCurve.Points(5).Y = 1000
                    DisCurve.Points(6).Y = 1000
                    DisCurve.Points(7).Y = 1000
                ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 0
                    DisCurve.Points(1).X = 500
                    DisCurve.Points(2).X = 500
                    DisCurve.Points(3).X = 500
                    DisCurve.Points(4).X = 500
                    DisCurve.Points(5).X = 500
                    DisCurve.Points(6).X = 500
                    DisCurve.Points(7).X = 500

                    DisCurve.Points(0).Y = 35
                    DisCurve.Points(1).Y = 120
                    DisCurve.Points(2).Y = 120
                    DisCurve.Points(3).Y = 120
                    DisCurve.Points(4).Y = 120
                    DisCurve.Points(5).Y = 120
                    DisCurve.Points(6).Y = 120
                    DisCurve.Points(7).Y = 120
                End If
            Case _Curve_Type.液位
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 40
                    DisCurve.Points(1).X = 200
                    DisCurve.Points(2).X = 200
                    DisCurve.Points(3).X = 200
                    DisCurve.Points(4).X = 200
                    DisCurve.Points(5).X = 200
                    DisCurve.Points(6).X = 200
                    DisCurve.Points(7).X = 200

                    DisCurve.Points(0).Y = 0
                    DisCurve.Points(1).Y = 100
                    DisCurve.Points(2).Y = 100
                    DisCurve.Points(3).Y = 100
                    DisCurve.Points(4).Y = 100
                    DisCurve.Points(5).Y = 100
                    DisCurve.Points(6).Y = 100
                    DisCurve.Points(7).Y = 100
                ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 0
                    DisCurve.Points(1).X = 500
                    DisCurve.Points(2).X = 500
                    DisCurve.Points(3).X = 500
                    DisCurve.Points(4).X = 500
                    DisCurve.Points(5).X = 500
                    DisCurve.Points(6).X = 500
                    DisCurve.Points(7).X = 500

                    DisCurve.Points(0).Y = 0
                    DisCurve.Points(1).Y = 100
                    DisCurve.Points(2).Y = 100
                    DisCurve.Points(3).Y = 100
                    DisCurve.Points(4).Y = 100
                    DisCurve.Points(5).Y = 100
                    DisCurve.Points(6).Y = 100
                    DisCurve.Points(7).Y = 100
                End If

            Case _Curve_Type.调速
                If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义4_20mA Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 40
                    DisCurve.Points(1).X = 200
                    DisCurve.Points(2).X = 200
                    DisCurve.Points(3).X = 200
                    DisCurve.Points(4).X = 200
                    DisCurve.Points(5).X = 200
                    DisCurve.Points(6).X = 200
                    DisCurve.Points(7).X = 200

                    DisCurve.Points(0).Y = 0
                    DisCurve.Points(1).Y = 100
                    DisCurve.Points(2).Y = 100
                    DisCurve.Points(3).Y = 100
                    DisCurve.Points(4).Y = 100
                    DisCurve.Points(5).Y = 100
                    DisCurve.Points(6).Y = 100
                    DisCurve.Points(7).Y = 100
                ElseIf CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
                    ComboBox1.Text = 2
                    DisCurve.Points(0).X = 0
                    DisCurve.Points(1).X = 500
                    DisCurve.Points(2).X = 500
                    DisCurve.Points(3).X = 500
                    DisCurve.Points(4).X = 500
                    DisCurve.Points(5).X = 500
                    DisCurve.Points(6).X = 500
                    DisCurve.Points(7).X = 500

                    DisCurve.Points(0).Y = 0
                    DisCurve.Points(1).Y = 100
                    DisCurve.Points(2).Y = 100
                    DisCurve.Points(3).Y = 100
                    DisCurve.Points(4).Y = 100
                    DisCurve.Points(5).Y = 100
                    DisCurve.Points(6).Y = 100
                    DisCurve.Points(7).Y = 100
                End If


        End Select

        ' With IsLoad False, the spinner writes below neither reorder X nor redraw point by point;
        ' the single Refurbish_display call at the end draws the result.
        IsLoad = False
        ' 4-20mA defaults are held in tenths of a mA (200 is shown as 20) and 0-5V ones in
        ' hundredths of a volt (500 is shown as 5.0).
        XBase = 10
        If CurveDefine.Curve_DefineName = _Curve_DefineName.自定义0_5V Then
            XBase = 100
        End If

        For i = 0 To 7
            XNums(i).Value = DisCurve.Points(i).X / XBase
            YNums(i).Value = DisCurve.Points(i).Y

        Next
        IsLoad = True
        Refurbish_display()
    End Sub


    ''' <summary>
    ''' Handles a typed or stepped change to any X spinner. The index comes from the last character
    ''' of the control name, so NumericUpDown8 gives 7; this works because the X spinners are
    ''' numbered 1 to 8. The value is kept between its visible neighbours, stored as the X of series
    ''' point i, and the bottom axis is resized when the X extent changes.
    ''' </summary>
    Private Sub NumericUpDown8_ValueChanged(sender As Object, e As EventArgs) Handles _
        NumericUpDown7.ValueChanged, NumericUpDown6.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown1.ValueChanged, NumericUpDown8.ValueChanged
        Dim maxValue, minValue As Int16
        Dim i, j As Byte
        Dim ASeries As TeeChart.ISeries

        If IsLoad = False Then Exit Sub

        Try
            i = Val(Microsoft.VisualBasic.Right(sender.Name, 1)) - 1

            j = i
            ' Inner points must lie between their neighbours; with neighbours at 30 and 86, typing
            ' 100 gives 86. Setting Value here raises this handler again for the same control,
            ' which then finds the value in order.
            If i > 0 And i < XYNums - 1 Then
                If XNums(i).Value < XNums(i - 1).Value Then
                    XNums(i).Value = XNums(i - 1).Value
                End If

                If XNums(i).Value > XNums(i + 1).Value Then
                    XNums(i).Value = XNums(i + 1).Value
                End If

            End If

            ' The first point is limited only from above and the last visible one only from below.
            If i = 0 Then
                If XNums(i).Value > XNums(i + 1).Value Then
                    XNums(i).Value = XNums(i + 1).Value
                End If
            End If

            If i = XYNums - 1 Then
                If XNums(i).Value < XNums(i - 1).Value Then
                    XNums(i).Value = XNums(i - 1).Value
                End If
            End If

            ASeries = AxTChart1.Series(0)

            ASeries.ValueLists(0).Value(i) = XNums(i).Value

            ASeries = Nothing
            ' maxValue and minValue start at 0, so the computed range always includes 0. The axis
            ' is resized only when the span exceeds 20, so a very narrow range keeps the current
            ' axis.
            For i = 0 To XYNums - 1
                If maxValue < XNums(i).Value Then
                    maxValue = XNums(i).Value
                End If

                If minValue > XNums(i).Value Then
                    minValue = XNums(i).Value
                End If

            Next
            If MaxX <> maxValue Or MinX <> minValue Then
                MaxX = maxValue
                MinX = minValue
                If (MaxX - MinX) > 20 Then AxTChart1.Axis.Bottom.SetMinMax(MinX * 0.8 - 5, MaxX * 1.1)

            End If

            ' Editing the last visible point copies it into the hidden slots, so the trailing
            ' stored points stay equal to it.
            If j + 1 = XYNums Then
                SetOtherValue()
            End If
            AxTChart1.Repaint()
        Catch ex As Exception
            ' Any error is shown in a message box instead of leaving the handler.
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Y counterpart of the X handler. The index is the number after the 13-character prefix
    ''' "NumericUpDown" minus 9, so NumericUpDown12 gives 3. The new value goes straight into the
    ''' series with no ordering check, and the left axis is set from MinY*0.8-5 to MaxY*1.1 when the
    ''' Y extent changes; as above, that extent always includes 0.
    ''' </summary>
    Private Sub NumericUpDown16_ValueChanged(sender As Object, e As EventArgs) Handles _
        NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, NumericUpDown11.ValueChanged, NumericUpDown12.ValueChanged, NumericUpDown13.ValueChanged, NumericUpDown14.ValueChanged, NumericUpDown15.ValueChanged, NumericUpDown16.ValueChanged
        Dim maxValue, minValue As Int16
        Dim i, j As Byte

        If IsLoad = False Then Exit Sub

        Dim AsenderText As NumericUpDown = sender
        i = Val(AsenderText.Name.Substring(13, Len(AsenderText.Name) - 13)) - 9  '枚举序号
        j = i
        AxTChart1.Series(0).PointValue(i) = YNums(i).Value
        For i = 0 To XYNums - 1
            If maxValue < YNums(i).Value Then
                maxValue = YNums(i).Value
            End If

            If minValue > YNums(i).Value Then
                minValue = YNums(i).Value
            End If

        Next
        If MaxY <> maxValue Or MinY <> minValue Then
            MaxY = maxValue
            MinY = minValue
            AxTChart1.Axis.Left.SetMinMax(MinY * 0.8 - 5, MaxY * 1.1)

        End If

        If j + 1 = XYNums Then
            SetOtherValue()
        End If
        AxTChart1.Repaint()
    End Sub

    ''' <summary>
    ''' Enter in X spinner i moves focus to Y spinner i and selects its text, so values can be typed
    ''' in the order X1, Y1, X2, Y2 and so on.
    ''' </summary>
    Private Sub NumericUpDown8_KeyUp(sender As Object, e As KeyEventArgs) Handles NumericUpDown7.KeyUp, NumericUpDown6.KeyUp, NumericUpDown5.KeyUp, NumericUpDown4.KeyUp, NumericUpDown3.KeyUp, NumericUpDown2.KeyUp, NumericUpDown1.KeyUp, NumericUpDown8.KeyUp

        If e.KeyCode = Keys.Enter Then
            Dim i As Byte
            i = Val(Microsoft.VisualBasic.Right(sender.Name, 1)) - 1
            YNums(i).Focus()
            YNums(i).Select(0, Len(YNums(i).Value))
        End If

    End Sub

    ''' <summary>
    ''' Enter in Y spinner i moves focus to X spinner i+1; at the eighth Y spinner the focus stays
    ''' where it is.
    ''' </summary>
    Private Sub NumericUpDown16_KeyUp(sender As Object, e As KeyEventArgs) Handles NumericUpDown15.KeyUp, NumericUpDown14.KeyUp, NumericUpDown13.KeyUp, NumericUpDown12.KeyUp, NumericUpDown11.KeyUp, NumericUpDown10.KeyUp, NumericUpDown9.KeyUp, NumericUpDown16.KeyUp
        Dim i As Byte
        If e.KeyCode = Keys.Enter Then
            Dim AsenderText As NumericUpDown = sender
            i = Val(AsenderText.Name.Substring(13, Len(AsenderText.Name) - 13)) - 9   '枚举序号
            If i < 7 Then
                XNums(i + 1).Focus()
                XNums(i + 1).Select(0, Len(XNums(i + 1).Value))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the chosen point count, shows that many spinner pairs, fills and hides the rest
    ''' through SetOtherValue, and redraws the series with only the visible points. A count of 3
    ''' shows pairs 1 to 3 and sets pairs 4 to 8 equal to pair 3.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Byte
        XYNums = Val(ComboBox1.Text)
        For i = 0 To XYNums - 1

            XNums(i).Visible = True
            YNums(i).Visible = True
        Next

        SetOtherValue()

        Refurbish_display()
    End Sub

    ''' <summary>
    ''' For each hidden slot from XYNums to 7, copies the last visible pair into it and into
    ''' DisCurve.Points, so the curve stays flat past its last point and GetXYnums later drops those
    ''' slots. DisCurve gets the values as shown, without the ×10 applied when saving. With XYNums =
    ''' 8 the loop body does not run.
    ''' </summary>
    Private Sub SetOtherValue()
        Dim i As Byte
        For i = XYNums To 7
            XNums(i).Visible = False
            YNums(i).Visible = False
            XNums(i).Value = XNums(XYNums - 1).Value
            YNums(i).Value = YNums(XYNums - 1).Value

            DisCurve.Points(i).X = XNums(i).Value
            DisCurve.Points(i).Y = YNums(i).Value
        Next
    End Sub

    ''' <summary>
    ''' Counts points by walking back from the last slot while each point equals the one before it.
    ''' For X 5, 45, 45, … and Y 0, 1000, 1000, … (column 10 of Edit_OilIn_Curve) the walk stops at
    ''' slot 1 and returns 2. If all eight points are equal, the loop ends with i = 0 and the result
    ''' is 1.
    ''' </summary>
    Private Function GetXYnums() As Byte
        Dim i As Integer
        For i = 7 To 1 Step -1
            If DisCurve.Points(i).X <> DisCurve.Points(i - 1).X Or DisCurve.Points(i).Y <> DisCurve.Points(i - 1).Y Then Exit For
        Next
        Return i + 1
    End Function

    ''' <summary>
    ''' Fills the three built-in tables with sixteen columns each. Column k of row 0 and row 1
    ''' together give the eight X and eight Y values of one curve, which Initial_Caure selects
    ''' through Curve_Index, splits into five-character fields and parses with Val.
    ''' </summary>
    Public Sub Initial_CurvePoint()
        ReDim Edit_TemIn_Curve(1, 15)

        Edit_TemIn_Curve(0, 0) = "  100  108  116  124  132  140  148  156" '温度热电阻
        Edit_TemIn_Curve(0, 1) = "  100  104  127  131  146  150  161  172" '温度热电偶
        Edit_TemIn_Curve(0, 2) = "  100  108  116  124  132  140  148  156" '温度热电阻
        Edit_TemIn_Curve(0, 3) = "    0   32   64   96  128  192  256  480"
        Edit_TemIn_Curve(0, 4) = "    0   47   77  133  246  480  480  480"
        Edit_TemIn_Curve(0, 5) = "   13   18   23   32   41   61  102  220"
        Edit_TemIn_Curve(0, 6) = "   55   76  106  197  426  952  952  952"
        Edit_TemIn_Curve(0, 7) = "    0   21   28   39   56  116  258  300"
        Edit_TemIn_Curve(0, 8) = "    0   17   28   36   64  128  288  732"
        Edit_TemIn_Curve(0, 9) = "   19   32   56   77  106  217  327  508"
        Edit_TemIn_Curve(0, 10) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 11) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 12) = "    4    6    8   10   14   16   18   20"
        Edit_TemIn_Curve(0, 13) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 14) = "  100  108  116  124  132  140  148  156"
        Edit_TemIn_Curve(0, 15) = "  100  108  116  124  132  140  148  156"

        Edit_TemIn_Curve(1, 0) = "    0   20   40   60   80  100  120  140" '温度热电阻
        Edit_TemIn_Curve(1, 1) = "    0   10   70   80  120  130  160  190" '温度热电偶
        Edit_TemIn_Curve(1, 2) = "    0   20   40   60   80  100  120  140" '温度热电阻
        Edit_TemIn_Curve(1, 3) = "  163  110   85   73   64   53   44   35"
        Edit_TemIn_Curve(1, 4) = "  140  120  100   80   60   35   35   35"
        Edit_TemIn_Curve(1, 5) = "  120  110  100   90   80   70   60   40"
        Edit_TemIn_Curve(1, 6) = "  140  120  100   80   60   40   40   40"
        Edit_TemIn_Curve(1, 7) = "  140  110  100   90   80   60   40   20"
        Edit_TemIn_Curve(1, 8) = "  180  130  110  100   80   60   40   20"
        Edit_TemIn_Curve(1, 9) = "  140  120  100   90   80   60   50   40"
        Edit_TemIn_Curve(1, 10) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 11) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 12) = "    0  125  250  375  625  750  875 1000"
        Edit_TemIn_Curve(1, 13) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 14) = "    0   20   40   60   80  100  120  140"
        Edit_TemIn_Curve(1, 15) = "    0   20   40   60   80  100  120  140"


        ReDim Edit_OilIn_Curve(1, 15)

        Edit_OilIn_Curve(0, 0) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_OilIn_Curve(0, 2) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 3) = "    0   16   32   48   64   96  128  176"
        Edit_OilIn_Curve(0, 4) = "    0   10   49   88  119  149  178  240"
        Edit_OilIn_Curve(0, 5) = "   12   58   93  124  152  184  250  251"
        Edit_OilIn_Curve(0, 6) = "    0   38   62  101  127  160  206  207"
        Edit_OilIn_Curve(0, 7) = "   15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 8) = "   15   24   48   88  119  149  177  200"
        Edit_OilIn_Curve(0, 9) = "   25   35   59   98  134  162  192  200"
        Edit_OilIn_Curve(0, 10) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 11) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 12) = "  15   30   50   86  100  132  168  200"
        Edit_OilIn_Curve(0, 13) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 14) = "   5   45   45   45   45   45   45   45"
        Edit_OilIn_Curve(0, 15) = "  15   30   50   86  100  132  168  200"

        Edit_OilIn_Curve(1, 0) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_OilIn_Curve(1, 2) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 3) = "    0    0  179  241  338  503  703 1034"
        Edit_OilIn_Curve(1, 4) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 5) = "    0  200  400  600  800 1000 1000    0"
        Edit_OilIn_Curve(1, 6) = " 1034 1034  758  483  345  207   69    0"
        Edit_OilIn_Curve(1, 7) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 8) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 9) = "    0    0  200  400  600  800 1000 1000"
        Edit_OilIn_Curve(1, 10) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 11) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 12) = "    0  100  200  400  500  700 1000 1000"
        Edit_OilIn_Curve(1, 13) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 14) = "    0 1000 1000 1000 1000 1000 1000 1000"
        Edit_OilIn_Curve(1, 15) = "    0  100  200  400  500  700 1000 1000"

        ReDim Edit_FuelIn_Curve(1, 15)

        Edit_FuelIn_Curve(0, 0) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 1) = "    4    6    8   10   14   16   18   20"
        Edit_FuelIn_Curve(0, 2) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 3) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 4) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 5) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 6) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 7) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 8) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 9) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 10) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 11) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 12) = "    4    6    8   10   14   16   18   20"
        Edit_FuelIn_Curve(0, 13) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 14) = "    0   20   40   80  100  120  160  200"
        Edit_FuelIn_Curve(0, 15) = "    0   20   40   80  100  120  160  200"


        Edit_FuelIn_Curve(1, 0) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 1) = "    0  125  250  375  625  750  875 1000"
        Edit_FuelIn_Curve(1, 2) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 3) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 4) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 5) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 6) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 7) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 8) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 9) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 10) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 11) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 12) = "    0  125  250  375  625  750  875 1000"
        Edit_FuelIn_Curve(1, 13) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 14) = "    0   10   20   40   50   60   80  100"
        Edit_FuelIn_Curve(1, 15) = "    0   10   20   40   50   60   80  100"

    End Sub

End Class
