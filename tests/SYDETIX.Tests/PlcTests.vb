Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports SYDETIX

Public Class PlcTests
    ''' <summary>
    ''' A Modbus TCP listener answering function 3 from 40000 up out of Image, two bytes a register
    ''' in wire order (the PLC block as ReadPLCData reads it: count, timers, counters, functions,
    ''' rows).
    ''' </summary>
    Private Class PlcListener
        Implements IDisposable
        Public Image(2 + 520 + 800 * 16 - 1) As Byte
        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New()
            Listener.Start()
            Dim T As New Thread(AddressOf Serve)
            T.IsBackground = True
            T.Start()
        End Sub

        Public ReadOnly Property Port As Integer
            Get
                Return CType(Listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Private Sub Serve()
            Try
                Using C As TcpClient = Listener.AcceptTcpClient(), S As NetworkStream = C.GetStream()
                    Dim Req(11) As Byte
                    Do
                        Dim N As Integer = 0
                        While N < 12
                            Dim R As Integer = S.Read(Req, N, 12 - N)
                            If R = 0 Then Exit Sub
                            N += R
                        End While
                        Dim First As Integer = (Req(8) * 256 + Req(9) - 40000) * 2
                        Dim Bytes As Integer = (Req(10) * 256 + Req(11)) * 2
                        Dim Reply(8 + Bytes) As Byte
                        Reply(0) = Req(0) : Reply(1) = Req(1)
                        Reply(4) = CByte((3 + Bytes) >> 8) : Reply(5) = CByte((3 + Bytes) And 255)
                        Reply(6) = Req(6) : Reply(7) = 3 : Reply(8) = CByte(Bytes)
                        Array.Copy(Image, First, Reply, 9, Bytes)
                        S.Write(Reply, 0, Reply.Length)
                    Loop
                End Using
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Listener.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' Runs the program's PLC read over Modbus TCP against the listener.
    ''' </summary>
    Private Shared Function ReadPLC(ByVal Device As PlcListener) As Boolean
        Define.ComStyle = 3
        Define.Com_Err = False
        Define.TCPClient = New ModbusTCP("127.0.0.1", Device.Port)
        Define.TCPClient.Connect()
        Dim Until As Date = Now.AddSeconds(5)
        While Not Define.TCPClient.Connected And Now < Until
            Application.DoEvents()
        End While
        Try
            Return Mod_PLCReadWrite.ReadPLCData()
        Finally
            Define.TCPClient.DisConnect()
            Define.TCPClient = Nothing
            Define.ComStyle = 0
        End Try
    End Function

    Private Shared Sub ResetPLC()
        ReDim Mod_PLCReadWrite.PLC_Logic_Data(799, 15)
        ReDim Mod_PLCReadWrite.PLC_Timer_Data(39)
        ReDim Mod_PLCReadWrite.PLC_Counter_Data(39)
        ReDim Mod_PLCReadWrite.PLC_Function_Data(439)
        Mod_PLCReadWrite.PLC_Count = 0
    End Sub

    ''' <summary>
    ''' Calls one of a control's own private event handlers, as its event would.
    ''' </summary>
    Private Shared Sub Raise(ByVal Target As Object, ByVal Handler As String, ByVal Sender As Object, ByVal e As EventArgs)
        Target.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, New Object() {Sender, e})
    End Sub

    <Fact>
    Public Sub ReadConfigReadsThePLCProgramIntoTheArraysAndThePageListsIt()
        Using Device As New PlcListener
            Device.Image(0) = 2                             ' 2 logic rows, count low byte first
            For i = 2 To Device.Image.Length - 1
                Device.Image(i) = CByte(i Mod 251)
            Next
            Try
                Assert.True(ReadPLC(Device))
                Assert.Equal(2, Mod_PLCReadWrite.PLC_Count)
                Assert.Equal(CByte(2 Mod 251), Mod_PLCReadWrite.PLC_Timer_Data(0))
                Assert.Equal(CByte(81 Mod 251), Mod_PLCReadWrite.PLC_Counter_Data(39))
                Assert.Equal(CByte(521 Mod 251), Mod_PLCReadWrite.PLC_Function_Data(439))
                Assert.Equal(CByte(553 Mod 251), Mod_PLCReadWrite.PLC_Logic_Data(1, 15))

                ' Read Config then has the open page list the program again.
                Define.ReadWriteFlag = 1
                Global.SYDETIX.My.MyProject.Forms.Frm_PLC.Enabled = False
                Global.SYDETIX.My.MyProject.Forms.Frm_PLC.Enabled = True
                Dim Rows = Global.SYDETIX.My.MyProject.Forms.Frm_PLC.ListBox2.Items
                Assert.Equal(3, Rows.Count)
                Assert.EndsWith("2", Rows(0).ToString())
                Assert.Equal("002: 24 25 26 27 28 29 2A 2B 2C 2D 2E 2F 30 31 32 33", Rows(2).ToString())
            Finally
                Global.SYDETIX.My.MyProject.Forms.Frm_PLC.Dispose()
                ResetPLC()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Issue 11.17: a count above the 800 rows of PLC_Logic_Data is rejected and the count read
    ''' before stays, so saving or writing the program does not run past row 799.
    ''' </summary>
    <Fact>
    Public Sub ACountAbove800IsRejectedAndTheCountBeforeStays()
        Using Device As New PlcListener
            Device.Image(0) = 801 And 255
            Device.Image(1) = 801 >> 8
            Mod_PLCReadWrite.PLC_Count = 2
            Try
                Assert.False(ReadPLC(Device))
                Assert.Equal(2, Mod_PLCReadWrite.PLC_Count)
                Assert.Equal(32, Mod_PLCReadWrite.TwoToOneArray(Mod_PLCReadWrite.PLC_Logic_Data, Mod_PLCReadWrite.PLC_Count).Length)
            Finally
                ResetPLC()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Double-clicking an OUT node of the page's ladder opens Frm_PLC_OUT on it; the values typed
    ''' there land in the node, for the field the chosen type uses.
    ''' </summary>
    <Fact>
    Public Sub AnOUTNodeIsEditedThroughItsDialog()
        Dim Page As Frm_PLC = Global.SYDETIX.My.MyProject.Forms.Frm_PLC
        Dim Dialog As Frm_PLC_OUT = Global.SYDETIX.My.MyProject.Forms.Frm_PLC_OUT
        Dim Fill As Action(Of Frm_PLC_OUT) = Nothing
        Dim Tmr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler Tmr.Tick, Sub()
                                 If Not Dialog.Visible Then Exit Sub
                                 Tmr.Stop()
                                 Fill(Dialog)
                                 Dialog.Button1.PerformClick()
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
            Tmr.Start()
            Raise(Node, "pic2_DoubleClick", Node.pic2, EventArgs.Empty)
            Assert.Equal(Enum_OutType.Para, Node.OUTType)
            Assert.Equal(5208, CInt(Node.ParaAddress))
            Assert.Equal(1130, CInt(Node.ParaValue))
            Assert.Equal("P5208", Node.LblTop.Text)

            ' Counters are shown from 1 and kept from 0.
            Fill = Sub(D)
                       D.ComboBox1.SelectedIndex = 4                ' increment counter
                       D.NumericUpDown1.Value = 20
                   End Sub
            Tmr.Start()
            Raise(Node, "pic2_DoubleClick", Node.pic2, EventArgs.Empty)
            Assert.Equal(Enum_OutType.IncCounter, Node.OUTType)
            Assert.Equal(19, CInt(Node.CounterValue))
            Assert.Equal(5208, CInt(Node.ParaAddress))
        Finally
            Tmr.Dispose()
            Page.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Dragging an OUT node onto another moves it behind that one with all its values (issue
    ''' 11.17: CopyNodeTo kept no parameter address or value), and Delete removes the current node.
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

            Raise(A, "Pic1_MouseDown", A.Pic1, New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Dim Drag As New DragEventArgs(New DataObject(A), 1, 0, 0, DragDropEffects.Move, DragDropEffects.None)
            Raise(A, "Pic1_DragEnter", A.Pic1, Drag)
            Raise(A, "Pic1_DragLeave", A.Pic1, EventArgs.Empty)
            Raise(B, "Pic1_DragEnter", B.Pic1, Drag)
            Raise(B, "Pic1_DragDrop", B.Pic1, Drag)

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
            Define.ComCmd.WritePLC = False
            Define.USB_Com = False
        End Try
    End Sub
End Class
