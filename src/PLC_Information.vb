''' <summary>
''' The OUT area of a ladder: its PLC_OUT_Node controls in order and the panel that shows them. The
''' panel's Tag must hold this object: that is how each node finds it (PLC_OUT_Node.PLC_InfoClass).
''' </summary>
Public Class PLC_Information
    Public PLC_OUT_NodeList As New List(Of PLC_OUT_Node)
    Public ParentPNL As Panel

    Public Sub New(ByVal PNL As Panel)
        ParentPNL = PNL
    End Sub

    ''' <summary>
    ''' Lays the nodes out in the two OUT rows in list order: the first half (rounded up) in row 0,
    ''' the rest in row 1, so 5 nodes give 3 and 2. Nodes not yet on the panel are added to it.
    ''' </summary>
    Public Sub CreateOUTLadder()
        Dim i As Integer
        Dim RowNum As Integer = (PLC_OUT_NodeList.Count + 1) \ 2
        For i = 0 To PLC_OUT_NodeList.Count - 1
            If Not ParentPNL.Controls.Contains(PLC_OUT_NodeList(i)) Then ParentPNL.Controls.Add(PLC_OUT_NodeList(i))
            PLC_OUT_NodeList(i).Location = New Point((i Mod RowNum) * PLC_OUT_NodeList(i).Width + ParentPNL.AutoScrollPosition.X, _
                                                     (i \ RowNum) * PLC_OUT_Node.Height_Normal)
        Next
    End Sub

    ''' <summary>
    ''' Puts Node at position Index of the list; the caller lays the ladder out again.
    ''' </summary>
    Public Sub InsertToOUTList(ByVal Node As PLC_OUT_Node, ByVal Index As Byte)
        PLC_OUT_NodeList.Insert(Index, Node)
    End Sub
End Class
