''' <summary>
''' One row of a configuration page: the name of a setting, its value in a numeric box and on a
''' track bar, its unit and its range. CValue is the raw configuration word. The track bar works
''' in raw units and the numeric box shows CValue / CNTScale with CNumPoint decimals, so a scale of
''' 10 shows a stored 35 as 3.5. An edit in either box changes CValue at once; the pages read
''' CValue only when they save.
''' </summary>
Public Class EditConfig_
    ''' <summary>
    ''' How the row is shown. The pages only use 正常显示 (normal display).
    ''' </summary>
    Public Enum CVType
        正常显示
    End Enum

    ''' <summary>
    ''' Left edge of the numeric box before CNumRightMove is added.
    ''' </summary>
    Private Const NumLeft As Integer = 80
    Private _CValue As Long
    Private _CNTScale As Long = 1
    Private _CNumRightMove As Long
    Private _CRangeRightMove As Long
    Private _CView As String = "CView"
    Private _CViewStyle As CVType = CVType.正常显示
    ''' <summary>
    ''' True while the boxes are set from CValue or from each other, so their change events leave
    ''' CValue alone. A stored word outside the ranges therefore stays as it is until edited.
    ''' </summary>
    Private Showing As Boolean

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
            PlaceNum()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return LblUnit.Text
        End Get
        Set(ByVal value As String)
            LblUnit.Text = value
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    Public Property CView() As String
        Get
            Return _CView
        End Get
        Set(ByVal value As String)
            _CView = value
        End Set
    End Property

    Public Property CViewStyle() As CVType
        Get
            Return _CViewStyle
        End Get
        Set(ByVal value As CVType)
            _CViewStyle = value
        End Set
    End Property

    ''' <summary>
    ''' The raw configuration word. Any value is accepted, also one outside the ranges or set
    ''' before them: the boxes then show the nearest value they can.
    ''' </summary>
    Public Property CValue() As Long
        Get
            Return _CValue
        End Get
        Set(ByVal value As Long)
            _CValue = value
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' Raw units per displayed unit: 10 shows the word in tenths, 100 in hundredths.
    ''' </summary>
    Public Property CNTScale() As Long
        Get
            Return _CNTScale
        End Get
        Set(ByVal value As Long)
            _CNTScale = value
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return NumValue.Increment
        End Get
        Set(ByVal value As Double)
            NumValue.Increment = CDec(value)
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return NumValue.Maximum
        End Get
        Set(ByVal value As Double)
            Showing = True
            NumValue.Maximum = CDec(value)
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return NumValue.Minimum
        End Get
        Set(ByVal value As Double)
            Showing = True
            NumValue.Minimum = CDec(value)
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' Decimals shown in the numeric box.
    ''' </summary>
    Public Property CNumPoint() As Double
        Get
            Return NumValue.DecimalPlaces
        End Get
        Set(ByVal value As Double)
            NumValue.DecimalPlaces = CInt(value)
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return TrackBar1.Maximum
        End Get
        Set(ByVal value As Double)
            Showing = True
            TrackBar1.Maximum = CInt(value)
            TrackBar1.LargeChange = Math.Max(1, (TrackBar1.Maximum - TrackBar1.Minimum) \ 10)
            ShowValue()
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return TrackBar1.Minimum
        End Get
        Set(ByVal value As Double)
            Showing = True
            TrackBar1.Minimum = CInt(value)
            TrackBar1.LargeChange = Math.Max(1, (TrackBar1.Maximum - TrackBar1.Minimum) \ 10)
            ShowValue()
        End Set
    End Property

    ''' <summary>
    ''' Pixels the numeric box and its unit move right (left if negative), so a page can line up
    ''' rows with names of different lengths.
    ''' </summary>
    Public Property CNumRightMove() As Long
        Get
            Return _CNumRightMove
        End Get
        Set(ByVal value As Long)
            _CNumRightMove = value
            PlaceNum()
        End Set
    End Property

    ''' <summary>
    ''' Pixels the range text moves right; its right end stays at the edge of the row.
    ''' </summary>
    Public Property CRangeRightMove() As Long
        Get
            Return _CRangeRightMove
        End Get
        Set(ByVal value As Long)
            Dim RangeRight As Integer = LblRange.Right
            LblRange.Left = LblRange.Left - CInt(_CRangeRightMove) + CInt(value)
            LblRange.Width = Math.Max(0, RangeRight - LblRange.Left)
            _CRangeRightMove = value
        End Set
    End Property

    ''' <summary>
    ''' Puts the numeric box at its place after CNumRightMove, or right after the name where the
    ''' name is longer (an English one), with the unit behind it. The track bar keeps its right end.
    ''' </summary>
    Private Sub PlaceNum()
        Dim TrackRight As Integer = TrackBar1.Right
        LblName.Width = TextRenderer.MeasureText(LblName.Text, LblName.Font).Width
        NumValue.Left = Math.Max(NumLeft + CInt(_CNumRightMove), LblName.Right)
        LblUnit.Left = NumValue.Right + 2
        TrackBar1.SetBounds(LblUnit.Right, TrackBar1.Top, Math.Max(0, TrackRight - LblUnit.Right), TrackBar1.Height)
    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
        MyBase.OnFontChanged(e)
        PlaceNum()
    End Sub

    ''' <summary>
    ''' Shows CValue in both boxes, each held to its own range.
    ''' </summary>
    Private Sub ShowValue()
        Showing = True
        TrackBar1.Value = CInt(Math.Max(TrackBar1.Minimum, Math.Min(TrackBar1.Maximum, _CValue)))
        NumValue.Value = Math.Max(NumValue.Minimum, Math.Min(NumValue.Maximum, CDec(_CValue) / _CNTScale))
        Showing = False
    End Sub

    ''' <summary>
    ''' Takes a value of the numeric box as the new word and moves the track bar to it.
    ''' </summary>
    Private Sub SetFromNum(ByVal value As Decimal)
        _CValue = CLng(Math.Round(value * _CNTScale))
        Showing = True
        TrackBar1.Value = CInt(Math.Max(TrackBar1.Minimum, Math.Min(TrackBar1.Maximum, _CValue)))
        Showing = False
    End Sub

    Private Sub NumValue_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.ValueChanged
        If Not Showing Then SetFromNum(NumValue.Value)
    End Sub

    ''' <summary>
    ''' Typed digits count at once when they make a value in range; the box itself takes them only
    ''' when it loses the focus or Enter is pressed.
    ''' </summary>
    Private Sub NumValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.TextChanged
        Dim Typed As Decimal
        If Showing OrElse Not Decimal.TryParse(NumValue.Text, Typed) Then Exit Sub
        If Typed >= NumValue.Minimum And Typed <= NumValue.Maximum Then SetFromNum(Typed)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        If Showing Then Exit Sub
        _CValue = TrackBar1.Value
        Showing = True
        NumValue.Value = Math.Max(NumValue.Minimum, Math.Min(NumValue.Maximum, CDec(_CValue) / _CNTScale))
        Showing = False
    End Sub
End Class
