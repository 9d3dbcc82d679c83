''' <summary>
''' Helpers shared by the nodes of the ladder.
''' </summary>
Module CommonFun
    ''' <summary>
    ''' Redraws the frames of the OUT nodes on a ladder grid: PLC_OUT_Node.CurrentOUT red, the
    ''' others blank.
    ''' </summary>
    Public Sub SetGridBackground(ByVal Grid As Control)
        For Each Ctl As Control In Grid.Controls
            If TypeOf Ctl Is PLC_OUT_Node Then
                CType(Ctl, PLC_OUT_Node).SetNodeColor(IIf(Ctl Is PLC_OUT_Node.CurrentOUT, Enum_NodeColor.Red, Enum_NodeColor.Blank))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves the insertion marker (the grid's control named PicLine, if it has one) to OUT row 0
    ''' or 1.
    ''' </summary>
    Public Sub SetPicLineLocation(ByVal Grid As Control, ByVal Row As Integer)
        If Grid.Controls.ContainsKey("PicLine") Then Grid.Controls("PicLine").Top = Row * PLC_OUT_Node.Height_Normal
    End Sub
End Module
