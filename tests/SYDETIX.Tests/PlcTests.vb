Imports System.Windows.Forms
Imports SYDETIX

Public Class PlcTests
    Inherits ProgramState

    ''' <summary>
    ''' Read Config (step 5) reads the PLC block from 40000 (count, timers, counters, functions,
    ''' rows; two bytes a register, the count low byte first) and the open PLC page lists it.
    ''' </summary>
    <Fact>
    Public Sub ReadConfigReadsThePLCProgramIntoTheArraysAndThePageListsIt()
        Dim Words = Enumerable.Range(1, 276).Select(Function(r) (2 * r Mod 251) * 256 + (2 * r + 1) Mod 251)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes(0).Nodes(13)
        Connect("--model 9100", "40000: 512 " & String.Join(" ", Words))
        Define.ComCmd.RConfig = True
        RunStep(4)
        Assert.Equal(2, Mod_PLCReadWrite.PLC_Count)
        Assert.Equal(CByte(2 Mod 251), Mod_PLCReadWrite.PLC_Timer_Data(0))
        Assert.Equal(CByte(81 Mod 251), Mod_PLCReadWrite.PLC_Counter_Data(39))
        Assert.Equal(CByte(521 Mod 251), Mod_PLCReadWrite.PLC_Function_Data(439))
        Assert.Equal(CByte(553 Mod 251), Mod_PLCReadWrite.PLC_Logic_Data(1, 15))
        Dim Rows = CType(Main.fr, Frm_PLC).ListBox2.Items
        Assert.Equal(3, Rows.Count)
        Assert.EndsWith("2", Rows(0).ToString())
        Assert.Equal("002: 24 25 26 27 28 29 2A 2B 2C 2D 2E 2F 30 31 32 33", Rows(2).ToString())
    End Sub

    ''' <summary>
    ''' A count above the 800 rows of PLC_Logic_Data is rejected and the count read
    ''' before stays, so saving or writing the program does not run past row 799.
    ''' </summary>
    <Fact>
    Public Sub ACountAbove800IsRejectedAndTheCountBeforeStays()
        Main()
        Connect("--model 9100", "40000: 0x2103")            ' 801, low byte first
        Mod_PLCReadWrite.PLC_Count = 2
        Assert.False(Mod_PLCReadWrite.ReadPLCData())
        Assert.Equal(2, Mod_PLCReadWrite.PLC_Count)
    End Sub

    ''' <summary>
    ''' Double-clicking an OUT node of the page's ladder opens Frm_PLC_OUT on it; the values typed
    ''' there land in the node, for the field the chosen type uses.
    ''' </summary>
    <Fact>
    Public Sub AnOUTNodeIsEditedThroughItsDialog()
        Dim Page As Frm_PLC = Global.SYDETIX.My.MyProject.Forms.Frm_PLC
        Dim Fill As Action(Of Frm_PLC_OUT) = Nothing
        OnDialog = Sub(D)
                       Fill(D)
                       CType(D, Frm_PLC_OUT).Button1.PerformClick()
                   End Sub
        Try
            Page.Show()
            Page.Button2.PerformClick()
            Dim Node As PLC_OUT_Node = CType(Page.Panel1.Tag, PLC_Information).PLC_OUT_NodeList(0)

            Fill = Sub(D)
                       D.ComboBox1.SelectedIndex = 10               ' assignment (Para)
                       D.NumericUpDown1.Value = 5208
                       D.NumericUpDown2.Value = 1130
                       D.TextBox1.Text = "P5208"
                   End Sub
            Run(Node, "pic2_DoubleClick", Node.pic2, EventArgs.Empty)
            Assert.Equal(Enum_OutType.Para, Node.OUTType)
            Assert.Equal(5208, CInt(Node.ParaAddress))
            Assert.Equal(1130, CInt(Node.ParaValue))
            Assert.Equal("P5208", Node.LblTop.Text)

            ' Counters are shown from 1 and kept from 0.
            Fill = Sub(D)
                       D.ComboBox1.SelectedIndex = 4                ' increment counter
                       D.NumericUpDown1.Value = 20
                   End Sub
            Run(Node, "pic2_DoubleClick", Node.pic2, EventArgs.Empty)
            Assert.Equal(Enum_OutType.IncCounter, Node.OUTType)
            Assert.Equal(19, CInt(Node.CounterValue))
            Assert.Equal(5208, CInt(Node.ParaAddress))
        Finally
            Page.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Dragging an OUT node onto another moves it behind that one with all its values (its
    ''' parameter address and value included), and Delete removes the current node.
    ''' </summary>
    <Fact>
    Public Sub AnOUTNodeIsMovedByADragAndDeleted()
        Dim Page As Frm_PLC = Global.SYDETIX.My.MyProject.Forms.Frm_PLC
        Try
            Page.Show()
            For i = 1 To 3
                Page.Button2.PerformClick()
            Next
            Dim OUTs As List(Of PLC_OUT_Node) = CType(Page.Panel1.Tag, PLC_Information).PLC_OUT_NodeList
            Dim A As PLC_OUT_Node = OUTs(0), B As PLC_OUT_Node = OUTs(1), C As PLC_OUT_Node = OUTs(2)
            A.OUTType = Enum_OutType.Para
            A.ParaAddress = 5208
            A.ParaValue = 1130

            Run(A, "Pic1_MouseDown", A.Pic1, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Dim Drag As New DragEventArgs(New DataObject(A), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None)
            Run(A, "Pic1_DragEnter", A.Pic1, Drag)
            Run(A, "Pic1_DragLeave", A.Pic1, EventArgs.Empty)
            Run(B, "Pic1_DragEnter", B.Pic1, Drag)
            Run(B, "Pic1_DragDrop", B.Pic1, Drag)

            Assert.Equal(3, OUTs.Count)
            Assert.Same(B, OUTs(0))
            Assert.Same(C, OUTs(2))
            Assert.DoesNotContain(A, Page.Panel1.Controls.Cast(Of Control))
            Dim Moved As PLC_OUT_Node = OUTs(1)
            Assert.Equal(Enum_OutType.Para, Moved.OUTType)
            Assert.Equal(5208, CInt(Moved.ParaAddress))
            Assert.Equal(1130, CInt(Moved.ParaValue))
            Assert.Same(Moved, PLC_OUT_Node.CurrentOUT)
            ' Two OUT rows: B and the moved node in row 0, C in row 1.
            Assert.Equal(0, Moved.Top)
            Assert.Equal(PLC_OUT_Node.Height_Normal, C.Top)
            ' A condition dragged over an OUT node of the second half marks row 1.
            Run(C, "Pic1_DragEnter", C.Pic1, New DragEventArgs(New DataObject(New PLC_Condition_Node), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None))
            Assert.Equal(PLC_OUT_Node.Height_Normal, Page.PicLine.Top)

            Page.Button3.PerformClick()
            Assert.Equal(2, OUTs.Count)
            Assert.DoesNotContain(Moved, OUTs)
        Finally
            Page.Close()
            PLC_OUT_Node.CurrentOUT = Nothing
            PLC_OUT_Node.DragNode = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The page's check boxes drive the polling loop: WritePLC (armed again before each Write
    ''' Config, which clears it), ReadPLCDebugData, and EditPLC while the page is open.
    ''' </summary>
    <Fact>
    Public Sub ThePageSetsThePLCCommandsOfThePollingLoop()
        Dim Page As Frm_PLC = Global.SYDETIX.My.MyProject.Forms.Frm_PLC
        Define.USB_Com = True
        Try
            Page.Show()
            Assert.True(Define.ComCmd.EditPLC)
            Page.CheckBox1.Checked = True
            Page.CheckBox2.Checked = True
            Assert.True(Define.ComCmd.WritePLC)
            Assert.True(Define.ComCmd.ReadPLCDebugData)

            Define.ComCmd.WritePLC = False                  ' as a finished write leaves it
            Define.ReadWriteFlag = 2                        ' as the next Write Config starts
            Page.Enabled = False
            Page.Enabled = True
            Assert.True(Define.ComCmd.WritePLC)

            Page.Close()
            Assert.False(Define.ComCmd.EditPLC)
            Assert.False(Define.ComCmd.ReadPLCDebugData)
        Finally
            Page.Close()
        End Try
    End Sub
End Class
