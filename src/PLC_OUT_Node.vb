' A user control for one output node in a ladder of output nodes, which is kept by the
' PLC_Information object found in its parent's Tag. The output kind picks the icon shown in pic2,
' and the operand values are stored with range clamps. A drag starts in MouseDown and MouseMove,
' which pass the node itself to DoDragDrop. Each target's DragEnter inserts a blue preview node
' after itself and lays the ladder out again, DragLeave removes that preview, and DragDrop keeps
' it. The shared fields CurrentOUT and DragNode carry this state between the source node and the
' target nodes during one drag.
Partial Public Class PLC_OUT_Node
    Public Const Height_Normal As Integer = 79
    ''' <summary>
    ''' Shared by every node: it is set to the pressed node in MouseDown and to the placed preview
    ''' in DragDrop.
    ''' </summary>
    Public Shared CurrentOUT As PLC_OUT_Node
    ''' <summary>
    ''' Shared preview node that DragEnter inserted. Nothing means no preview exists, and DragLeave
    ''' and DragDrop then do nothing.
    ''' </summary>
    Public Shared DragNode As PLC_OUT_Node
    ''' <summary>
    ''' Node this one was cloned from by CopyNodeTo. DragLeave keeps the preview while leaving this
    ''' source, and DragDrop deletes this source on a move.
    ''' </summary>
    Public CopyDragNodeSource As PLC_OUT_Node
    ''' <summary>
    ''' Rectangle.Empty means no drag is armed. MouseDown arms it and MouseUp clears it.
    ''' </summary>
    Private dragBoxFromMouseDown As Rectangle
    ''' <summary>
    ''' Working-area origin that QueryContinueDrag subtracts from the mouse position before
    ''' comparing it with the form bounds.
    ''' </summary>
    Private screenOffset As Point
    Private RectDragLeave As Rectangle
    Private _OUTType As Enum_OutType
    Private _PLC_InfoClass As PLC_Information
    Private _FlagValue As UInt16
    Private _CounterValue As UInt16
    Private _TimerValue As UInt16
    Private _FunValue As UInt16
    Private _AlarmValue As UInt16

    Public Sub New()
        InitializeComponent()
        ' Both picture boxes share the same press and drop handlers, so either image starts a drag
        ' or takes a drop the same way.
        AddHandler Pic1.MouseDown, AddressOf Pic1_MouseDown
        AddHandler Pic1.DragDrop, AddressOf Pic1_DragDrop
        AddHandler pic2.MouseDown, AddressOf Pic1_MouseDown
        AddHandler pic2.DragDrop, AddressOf Pic1_DragDrop
    End Sub

#Region "Addition"
    'F0000:Set
    'F0001:Reset
    'F0002:Toggle
    'F0012:Drive
    'F0013:Inc
    'F0014:Dec 
    'F0015:Reset
    'F0017:Delay 
    'F0018:function
    'F0019:Recover Alarm
    'F0028:¸³Öµ
    'DO-09
    Public Property OUTType() As Enum_OutType
        Get
            Return _OUTType
        End Get
        Set(ByVal value As Enum_OutType)
            _OUTType = value
            '1.Set Picture
            Select Case _OUTType
                Case Enum_OutType.Set
                    Me.pic2.Image = My.Resources.SetFlag
                Case Enum_OutType.Reset
                    Me.pic2.Image = My.Resources.ResetFlag
                Case Enum_OutType.Toggle
                    Me.pic2.Image = My.Resources.ToggleFlag
                Case Enum_OutType.Drive
                    Me.pic2.Image = My.Resources.DriveFlag
                Case Enum_OutType.IncCounter
                    Me.pic2.Image = My.Resources.IncrementCounter
                Case Enum_OutType.DecCounter
                    Me.pic2.Image = My.Resources.DecrementCounter
                Case Enum_OutType.ResetCounter
                    Me.pic2.Image = My.Resources.ResetCounter
                Case Enum_OutType.DO_Delay
                    Me.pic2.Image = My.Resources.Delay
                Case Enum_OutType.TriggerFunc
                    Me.pic2.Image = My.Resources.TriggerFunction
                Case Enum_OutType.RecoverAlarm
                    Me.pic2.Image = My.Resources.ResetAlarm
                Case Enum_OutType.Para
                    Me.pic2.Image = My.Resources.para
            End Select
        End Set
    End Property
    Public Property PLC_InfoClass() As PLC_Information
        Get
            ' Reads the parent's Tag rather than the field, so the node must sit in a parent whose
            ' Tag holds the PLC_Information. With no parent, Me.Parent is Nothing and this throws.
            Return Me.Parent.Tag
        End Get
        Set(ByVal value As PLC_Information)
            _PLC_InfoClass = value
        End Set
    End Property


    Public Property FlagValue() As UInt16
        Get
            ' Kept in 0 to 39, and UInt16 cannot go below 0. Setting 50 stores 39, and the getter
            ' returns it as is.
            If _FlagValue < 0 Then
                Return 0
            ElseIf _FlagValue > 39 Then
                Return 39
            Else
                Return _FlagValue
            End If
        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _FlagValue = 0
            ElseIf value > 39 Then
                _FlagValue = 39
            Else
                _FlagValue = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kept in 0 to 19 the same way: setting 25 stores 19.
    ''' </summary>
    Public Property CounterValue() As UInt16
        Get
            If _CounterValue < 0 Then
                Return 0
            ElseIf _CounterValue > 19 Then
                Return 19
            Else
                Return _CounterValue
            End If
        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _CounterValue = 0
            ElseIf value > 19 Then
                _CounterValue = 19
            Else
                _CounterValue = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kept in 0 to 19: setting 20 stores 19.
    ''' </summary>
    Public Property TimerValue() As UInt16
        Get
            If _TimerValue < 0 Then
                Return 0
            ElseIf _TimerValue > 19 Then
                Return 19
            Else
                Return _TimerValue
            End If
        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _TimerValue = 0
            ElseIf value > 19 Then
                _TimerValue = 19
            Else
                _TimerValue = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Kept in 0 to 19 like the counter and timer values.
    ''' </summary>
    Public Property FunValue() As UInt16
        Get
            If _FunValue < 0 Then
                Return 0
            ElseIf _FunValue > 19 Then
                Return 19
            Else
                Return _FunValue
            End If
        End Get
        Set(ByVal value As UInt16)
            If value < 0 Then
                _FunValue = 0
            ElseIf value > 19 Then
                _FunValue = 19
            Else
                _FunValue = value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Unlike the other operands this is not clamped and takes the full UInt16 range.
    ''' </summary>
    Public Property AlarmValue() As UInt16
        Get
            Return _AlarmValue
        End Get
        Set(ByVal value As UInt16)
            _AlarmValue = value
        End Set
    End Property
    Private _ParaAddress As UInt16
    Public Property ParaAddress() As UInt16
        Get
            Return _ParaAddress
        End Get
        Set(ByVal value As UInt16)
            _ParaAddress = value
        End Set
    End Property
    Private _ParaValue As UInt16
    Public Property ParaValue() As UInt16
        Get
            Return _ParaValue
        End Get
        Set(ByVal value As UInt16)
            _ParaValue = value
        End Set
    End Property

    Private Sub PLC_OUT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, LblTop.Click
        CommonFun.SetGridBackground(Me.Parent)
    End Sub
    ''' <summary>
    ''' Blue marks a drag preview (see DragEnter). Any value other than Red or Blue shows the blank
    ''' image.
    ''' </summary>
    Sub SetNodeColor(ByVal value As Enum_NodeColor)
        If value = Enum_NodeColor.Red Then
            Me.Pic1.Image = My.Resources.OUTRed
        ElseIf value = Enum_NodeColor.Blue Then
            Me.Pic1.Image = My.Resources.OUTBlue
        Else
            Me.Pic1.Image = My.Resources.OUTBlank
        End If
    End Sub
#End Region
    Sub DeleteMyself()
        With PLC_InfoClass
            ' A node not in the list is left alone, so a second call does nothing.
            If .PLC_OUT_NodeList.Contains(Me) Then
                .PLC_OUT_NodeList.Remove(Me)
                .ParentPNL.Controls.Remove(Me)
                ' The ladder is laid out again so the remaining nodes close the gap.
                .CreateOUTLadder()
            End If
        End With
    End Sub
    Public Shared Operator =(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        ' Shared Object.Equals is true when both are Nothing and false when only one is, so
        ' comparisons such as DragNode = Nothing do not throw.
        Return Object.Equals(Node1, Node2)
    End Operator
    Public Shared Operator <>(ByVal Node1 As PLC_OUT_Node, ByVal Node2 As PLC_OUT_Node) As Boolean
        Return Not Object.Equals(Node1, Node2)
    End Operator
    Private Sub PLC_OUT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without AllowDrop the picture boxes would not raise DragEnter or DragDrop.
        Me.Pic1.AllowDrop = True
        Me.pic2.AllowDrop = True
    End Sub
    ''' <summary>
    ''' Copies the label and all settings, and the OUTType setter also sets the icon. It also
    ''' records Me as the clone's source, which DragLeave and DragDrop use.
    ''' </summary>
    Public Sub CopyNodeTo(ByRef NewNode As PLC_OUT_Node)
        NewNode.LblTop.Text = Me.LblTop.Text
        NewNode.CopyDragNodeSource = Me
        NewNode.OUTType = Me.OUTType
        NewNode.FlagValue = Me.FlagValue
        NewNode.CounterValue = Me.CounterValue
        NewNode.AlarmValue = Me.AlarmValue
        NewNode.FunValue = Me.FunValue
        NewNode.TimerValue = Me.TimerValue
        NewNode.ParaAddress = Me.ParaAddress
        NewNode.ParaValue = Me.ParaValue
    End Sub
#Region "Drag Handle"
    ''' <summary>
    ''' Arms a drag: Pic1_MouseMove starts it once the pointer leaves a DragSize box around the
    ''' press. The node becomes the current one (red), and a preview left by an earlier drag is
    ''' forgotten.
    ''' </summary>
    Private Sub Pic1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim DragSize As Size = SystemInformation.DragSize
        ' The box is centred on the press: with a DragSize of 4 by 4, a press at (10, 10) gives a
        ' box starting at (8, 8) of size 4 by 4.
        dragBoxFromMouseDown = New Rectangle(New Point(e.X - (DragSize.Width \ 2), e.Y - (DragSize.Height \ 2)), DragSize)
        DragNode = Nothing
        CurrentOUT = Me
        CommonFun.SetGridBackground(Me.Parent)
    End Sub
    Private Sub Pic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseMove, pic2.MouseMove
        'Mouse Down Then,apply Drag Drop event
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' The drag needs the left button, an armed box and a pointer outside that box. Because
            ' MouseUp empties the box, moving after release starts nothing.
            If dragBoxFromMouseDown <> Rectangle.Empty And Not dragBoxFromMouseDown.Contains(e.X, e.Y) Then
                '开始拖放
                Try
                Catch ex As Exception
                Finally
                    'screenOffset is used to keep the PointToScreen coordinates of the node
                    'when the the drag was initiated.
                    screenOffset = SystemInformation.WorkingArea.Location
                    '开始拖放
                    Dim result As DragDropEffects = Me.DoDragDrop(Me, DragDropEffects.Move)

                    ' DoDragDrop offers only Move and returns after the drop or a cancel. None
                    ' means cancelled, including by QueryContinueDrag, and neither result is acted
                    ' on here.
                    If result = DragDropEffects.None Then
                        'The drag-and-drop operation was aborted, probably because the user
                        'pressed ESC.
                    Else
                        'The OS handles moving the control to the target control.
                    End If
                End Try

            End If
        End If
    End Sub
    Private Sub Pic1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic1.MouseUp, pic2.MouseUp
        '当鼠标按下时，Pic1.Mousedown
        '当鼠标又弹起时，Pic1.Mouseup,表示其已经放下，所以将矩形设为空值
        dragBoxFromMouseDown = Rectangle.Empty
    End Sub
    Private Sub Pic1_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles Pic1.QueryContinueDrag, pic2.QueryContinueDrag
        Dim MyPic As PictureBox = CType(sender, PictureBox)
        If Not MyPic Is Nothing Then
            Dim ParentForm As Form = MyPic.FindForm()

            ' Any side counts. With screenOffset (0, 0) and form bounds from X 100 to 700, a mouse
            ' X of 750 makes this true, and the drag is cancelled.
            Dim BO As Boolean = (((((Control.MousePosition.X) - (screenOffset.X)) < ParentForm.DesktopBounds.Left)) Or _
            ((((Control.MousePosition.X) - (screenOffset.X)) > ParentForm.DesktopBounds.Right))) Or _
            (((Control.MousePosition.Y) - (screenOffset.Y) < ParentForm.DesktopBounds.Top) Or _
            ((Control.MousePosition.Y) - (screenOffset.Y) > ParentForm.DesktopBounds.Bottom))
            If BO Then
                e.Action = DragAction.Cancel
            End If
        End If
    End Sub

    Private Sub Pic1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Pic1.DragEnter, pic2.DragEnter
        ' Copy is chosen when the source allows it. Drags from this class offer only Move, so the
        ' Copy branch needs another source that allows Copy.
        If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
            e.Effect = DragDropEffects.Copy
        ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        ' For a condition node only the line position is set. Nodes in the first half of the list
        ' use row 0: with 5 nodes, index 2 is below 2.5 and gives row 0, while index 3 gives row
        ' 1.
        If e.Data.GetDataPresent(GetType(PLC_Condition_Node)) Then
            'Condition‘s Length is 340(Panel),so always add to the first row
            'Just Insert Node(not Panel),if node more than 4,Insert Line
            If PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) < PLC_InfoClass.PLC_OUT_NodeList.Count / 2 Then
                CommonFun.SetPicLineLocation(Me.Parent, 0)
            Else
                CommonFun.SetPicLineLocation(Me.Parent, 1)
            End If
        Else
            If e.Data.GetDataPresent(GetType(PLC_OUT_Node)) Then
                ' The data is the dragged node object itself, so no conversion is needed.
                Dim LeftNode1 As PLC_OUT_Node = CType(e.Data.GetData(GetType(PLC_OUT_Node)), PLC_OUT_Node)
                '如果是复制操作，复制拖放源节点并输入到目的节点后面
                If e.Effect = DragDropEffects.Copy Then
                    ' Entering the dragged node itself inserts nothing.
                    If LeftNode1 = Me Then Exit Sub
                    ' Inserts one place after this node: a target at index 3 puts the node at
                    ' index 4. CByte throws an OverflowException once that position passes 255.
                    PLC_InfoClass.InsertToOUTList(LeftNode1, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                    PLC_InfoClass.CreateOUTLadder()
                    '设置静态的DragNode值，对于OutPanel来的拖放，只插入一个节点而不插入Panel
                    DragNode = LeftNode1
                    ' In this branch the dragged node itself becomes the blue preview.
                    DragNode.SetNodeColor(Enum_NodeColor.Blue)
                Else
                    '如果是直接输入操作，先克隆一个节点，然后再放入
                    Dim LeftNode2 As New PLC_OUT_Node
                    ' The clone is made before the self check. Its CopyDragNodeSource points at
                    ' the dragged node, which DragDrop deletes when the move completes.
                    LeftNode1.CopyNodeTo(LeftNode2)
                    If LeftNode1 = Me Then Exit Sub
                    PLC_InfoClass.InsertToOUTList(LeftNode2, CByte(PLC_InfoClass.PLC_OUT_NodeList.IndexOf(Me) + 1))
                    PLC_InfoClass.CreateOUTLadder()
                    '设置静态的DragNode值，对于OutPanel来的拖放，只插入一个节点而不插入Panel
                    DragNode = LeftNode2
                    DragNode.SetNodeColor(Enum_NodeColor.Blue)
                End If
            Else
                ' Any other data is refused, so no drop cursor appears.
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub


    Private Sub Pic1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.DragLeave, pic2.DragLeave
        ' Leaving the preview itself, or the node the preview was cloned from, keeps the preview.
        ' Leaving any other node deletes the preview and lays the ladder out again.
        If DragNode = Nothing Then
            Exit Sub
        Else
            If DragNode = Me Then Exit Sub
            If DragNode.CopyDragNodeSource = Me Then Exit Sub
            If DragNode.CopyDragNodeSource <> Me Then
                DragNode.DeleteMyself()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Places the preview that Pic1_DragEnter put behind this node (DragNode): in a move the
    ''' original node is deleted, the preview becomes the current node and the ladder is laid out
    ''' again. A preview already taken away by DragLeave places nothing.
    ''' </summary>
    Private Sub Pic1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs)
        If DragNode = Nothing Then Exit Sub
        If PLC_InfoClass.PLC_OUT_NodeList.Contains(DragNode) Then
            ' Deletion only happens when the preview is still in the list. That way the source is
            ' never removed while its copy is gone.
            If e.Effect = DragDropEffects.Move Then DragNode.CopyDragNodeSource.DeleteMyself()
            CurrentOUT = DragNode
        End If
        ' Clearing the preview makes any later DragLeave find nothing to delete.
        DragNode = Nothing
        PLC_InfoClass.CreateOUTLadder()
        CommonFun.SetGridBackground(Me.Parent)
    End Sub
    ''' <summary>
    ''' A double-click on either image or the label hands this node to the editing form and blocks
    ''' until the dialog closes.
    ''' </summary>
    Private Sub pic2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.DoubleClick, pic2.DoubleClick, LblTop.DoubleClick
        Frm_PLC_OUT.EditNode = Me
        Frm_PLC_OUT.ShowDialog()
    End Sub

#End Region

    Private Sub LblTop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblTop.MouseEnter
        ' The tooltip is set on every entry so it shows the label's current text, even after an
        ' edit changes it.
        ToolTip1.SetToolTip(Me.LblTop, LblTop.Text)
    End Sub
End Class
