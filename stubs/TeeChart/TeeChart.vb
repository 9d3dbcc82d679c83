' STAND-IN for the TeeChart ActiveX control (AxTeeChart.AxTChart and TeeChart.ISeries), which needs
' COM and is not available here. It has only the members Frm_curve uses: one line series with point
' markers drawn on a left and a bottom axis, a title, text annotations, and mouse events with client
' pixel coordinates. Pixels and values are mapped both ways by the same plot rectangle and axis
' ranges. Point indices outside the series are ignored (set) or give 0 (get).

Namespace TeeChart

    ''' <summary>
    ''' One list of series values; Value(i) of a point that does not exist is 0 and setting it does
    ''' nothing.
    ''' </summary>
    Public Class ValueList
        Friend Items As New List(Of Double)
        Friend Owner As Control

        Public Property Value(ByVal index As Integer) As Double
            Get
                If index < 0 Or index >= Items.Count Then Return 0
                Return Items(index)
            End Get
            Set(ByVal v As Double)
                If index < 0 Or index >= Items.Count Then Exit Property
                Items(index) = v
                Owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The chart's series: X values in ValueLists(0), Y values in ValueLists(1) (= PointValue).
    ''' </summary>
    Public Class ISeries
        Private ReadOnly Chart As AxTeeChart.AxTChart
        Private ReadOnly XList As New ValueList
        Private ReadOnly YList As New ValueList
        Public Cursor As Integer
        Public ValueFormat As String = "0"

        Friend Sub New(ByVal owner As AxTeeChart.AxTChart)
            Chart = owner
            XList.Owner = owner
            YList.Owner = owner
        End Sub

        Friend ReadOnly Property Count As Integer
            Get
                Return XList.Items.Count
            End Get
        End Property

        ''' <summary>Appends a point and returns its index; label and color are not drawn.</summary>
        Public Function AddXY(ByVal x As Double, ByVal y As Double, ByVal label As String, ByVal color As Integer) As Integer
            XList.Items.Add(x)
            YList.Items.Add(y)
            Chart.Invalidate()
            Return XList.Items.Count - 1
        End Function

        Public Sub Clear()
            XList.Items.Clear()
            YList.Items.Clear()
            Chart.Invalidate()
        End Sub

        ''' <summary>The Y value of a point.</summary>
        Public Property PointValue(ByVal index As Integer) As Double
            Get
                Return YList.Value(index)
            End Get
            Set(ByVal v As Double)
                YList.Value(index) = v
            End Set
        End Property

        ''' <summary>List 0 holds the X values, list 1 the Y values.</summary>
        Public ReadOnly Property ValueLists(ByVal index As Integer) As ValueList
            Get
                Return If(index = 0, XList, YList)
            End Get
        End Property

        ''' <summary>Index of the point within 5 pixels of (x, y), or -1.</summary>
        Public Function Clicked(ByVal x As Integer, ByVal y As Integer) As Integer
            For i = 0 To Count - 1
                If Math.Abs(Chart.XToScreen(XList.Items(i)) - x) <= 5 And Math.Abs(Chart.YToScreen(YList.Items(i)) - y) <= 5 Then Return i
            Next
            Return -1
        End Function

        Public Function XScreenToValue(ByVal px As Integer) As Double
            Return Chart.Axis.Bottom.Minimum + (px - Chart.PlotArea.Left) * Chart.Axis.Bottom.Span / Chart.PlotArea.Width
        End Function

        Public Function YScreenToValue(ByVal py As Integer) As Double
            Return Chart.Axis.Left.Minimum + (Chart.PlotArea.Bottom - py) * Chart.Axis.Left.Span / Chart.PlotArea.Height
        End Function
    End Class

    Public Class AxisLabels
        Public ValueFormat As String = "0"
    End Class

    Public Class ChartAxis
        Private ReadOnly Chart As Control
        Private MinValue As Double = 0
        Private MaxValue As Double = 100
        Public ReadOnly Labels As New AxisLabels

        Friend Sub New(ByVal owner As Control)
            Chart = owner
        End Sub

        Public ReadOnly Property Minimum As Double
            Get
                Return MinValue
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return MaxValue
            End Get
        End Property

        ''' <summary>Width of the range; an empty range counts as 1 so the mapping stays finite.</summary>
        Friend ReadOnly Property Span As Double
            Get
                Return If(MaxValue = MinValue, 1, MaxValue - MinValue)
            End Get
        End Property

        Public Sub SetMinMax(ByVal min As Double, ByVal max As Double)
            MinValue = min
            MaxValue = max
            Chart.Invalidate()
        End Sub
    End Class

    Public Class ChartAxes
        Public ReadOnly Left As ChartAxis
        Public ReadOnly Bottom As ChartAxis

        Friend Sub New(ByVal owner As Control)
            Left = New ChartAxis(owner)
            Bottom = New ChartAxis(owner)
        End Sub
    End Class

    Public Class ChartHeader
        Private ReadOnly Lines As New List(Of String)

        Public Property Text(ByVal index As Integer) As String
            Get
                Return If(index < Lines.Count, Lines(index), "")
            End Get
            Set(ByVal v As String)
                While Lines.Count <= index
                    Lines.Add("")
                End While
                Lines(index) = v
            End Set
        End Property
    End Class

    Public Class Annotation
        Public Text As String = ""
    End Class

    Public Class ChartTool
        Public ReadOnly asAnnotation As New Annotation
    End Class

    Public Class ChartZoom
        Public Enable As Boolean = True
    End Class

End Namespace

Namespace AxTeeChart

    Public Class ITChartEvents_OnMouseDownEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseMoveEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Public x As Integer
        Public y As Integer
        Public Sub New(ByVal x As Integer, ByVal y As Integer)
            Me.x = x
            Me.y = y
        End Sub
    End Class

    ''' <summary>
    ''' The chart control. Tools(1) is drawn above the left axis (right of where Frm_curve puts its
    ''' unit button) and Tools(2) at the right end of the bottom axis.
    ''' </summary>
    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly SeriesList As New List(Of TeeChart.ISeries)
        Private ReadOnly ToolList As New List(Of TeeChart.ChartTool)
        Public ReadOnly Axis As TeeChart.ChartAxes
        Public ReadOnly Header As New TeeChart.ChartHeader
        Public ReadOnly Zoom As New TeeChart.ChartZoom
        Public ClipPoints As Boolean
        ''' <summary>The design state of the ActiveX control; not used, may be Nothing.</summary>
        Public Property OcxState As AxHost.State

        ' The ActiveX events carry the names of Control's On... methods, which they shadow here.
        Public Shadows Event OnMouseDown(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
        Public Shadows Event OnMouseMove(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseMoveEvent)
        Public Shadows Event OnMouseUp(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseUpEvent)

        Public Sub New()
            Axis = New TeeChart.ChartAxes(Me)
            SeriesList.Add(New TeeChart.ISeries(Me))
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Series(ByVal index As Integer) As TeeChart.ISeries
            Get
                Return SeriesList(index)
            End Get
        End Property

        Public ReadOnly Property Tools(ByVal index As Integer) As TeeChart.ChartTool
            Get
                While ToolList.Count <= index
                    ToolList.Add(New TeeChart.ChartTool)
                End While
                Return ToolList(index)
            End Get
        End Property

        Public Sub Repaint()
            Invalidate()
        End Sub

        ''' <summary>The rectangle the axes span, inside margins for the title and labels.</summary>
        Friend ReadOnly Property PlotArea As Rectangle
            Get
                Return New Rectangle(60, 30, Math.Max(1, Width - 110), Math.Max(1, Height - 60))
            End Get
        End Property

        Friend Function XToScreen(ByVal v As Double) As Integer
            Return CInt(PlotArea.Left + (v - Axis.Bottom.Minimum) * PlotArea.Width / Axis.Bottom.Span)
        End Function

        Friend Function YToScreen(ByVal v As Double) As Integer
            Return CInt(PlotArea.Bottom - (v - Axis.Left.Minimum) * PlotArea.Height / Axis.Left.Span)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim plot = PlotArea
            Dim s = SeriesList(0)
            g.DrawString(Header.Text(0), Font, Brushes.Black, plot.Left + plot.Width \ 2 - g.MeasureString(Header.Text(0), Font).Width / 2, 8)
            g.DrawRectangle(Pens.Gray, plot)
            For k = 0 To 4
                Dim xv = Axis.Bottom.Minimum + Axis.Bottom.Span * k / 4
                Dim yv = Axis.Left.Minimum + Axis.Left.Span * k / 4
                g.DrawString(Format(xv, Axis.Bottom.Labels.ValueFormat), Font, Brushes.Black, XToScreen(xv) - 10, plot.Bottom + 4)
                g.DrawString(Format(yv, s.ValueFormat), Font, Brushes.Black, 4, YToScreen(yv) - 7)
            Next
            If ToolList.Count > 1 Then g.DrawString(Tools(1).asAnnotation.Text, Font, Brushes.Blue, plot.Left + 32, plot.Top - 18)
            If ToolList.Count > 2 Then g.DrawString(Tools(2).asAnnotation.Text, Font, Brushes.Blue, plot.Right + 4, plot.Bottom - 16)
            If ClipPoints Then g.SetClip(plot)
            Dim pts As New List(Of Point)
            For i = 0 To s.Count - 1
                pts.Add(New Point(XToScreen(s.ValueLists(0).Value(i)), YToScreen(s.PointValue(i))))
            Next
            If pts.Count > 1 Then g.DrawLines(Pens.Red, pts.ToArray())
            For i = 0 To pts.Count - 1
                g.FillRectangle(Brushes.Red, pts(i).X - 3, pts(i).Y - 3, 7, 7)
                g.DrawString(Format(s.PointValue(i), s.ValueFormat), Font, Brushes.DarkRed, pts(i).X + 4, pts(i).Y - 16)
            Next
        End Sub

        Private Sub Chart_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseDown
            If e.Button = MouseButtons.Left Then RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(e.X, e.Y))
        End Sub

        Private Sub Chart_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseMove
            RaiseEvent OnMouseMove(Me, New ITChartEvents_OnMouseMoveEvent(e.X, e.Y))
        End Sub

        Private Sub Chart_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles MyBase.MouseUp
            If e.Button = MouseButtons.Left Then RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent(e.X, e.Y))
        End Sub
    End Class

End Namespace
