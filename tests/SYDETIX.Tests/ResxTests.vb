Imports System.Drawing
Imports System.Windows.Forms

Public Class ResxTests
    ' The 24 designers read their layout from the form resources (src/Frm_X.resx). Each form is
    ' opened through its own New and Load, with the globals its opener sets, on the factory
    ' defaults; its controls must then stand apart from each other inside their boxes.
    <Fact>
    Public Sub EveryResourceFormOpensWithItsControlsApart()
        Dim saved = (Define.IndataConfig_SYDETIX, Define.InitConfig_SYDETIX, Define.RealTimeData, Define.InitValue(1),
                     Define.Tag_treeview, Define.SPN_Frm_Num, Define.Interface_Num, Define.Output_Frm_Num, Define.Input_Frm_Num,
                     Define.Input_Addr_PY, Define.Output_Addr_PY, Define.Sensor_Addr, Define.Realay_define_Num_In, Define.Realay_define_Num_Out)
        Try
            ' The tables as HMC9000MainF.Works sizes and fills them.
            ReDim Define.IndataConfig_SYDETIX(Define.TotalConfigNum)
            ReDim Define.RealTimeData(299)
            ReDim Define.IndataConfig_MIO14(133)
            Define.InitValue(1) = "0"
            Initial_Value.InitConfig_Init()
            Define.InitConfig_SYDETIX.CopyTo(Define.IndataConfig_SYDETIX, 0)
            Define.Tag_treeview = &H100010
            Define.SPN_Frm_Num = 0
            Define.Interface_Num = 0
            Define.Output_Frm_Num = 1
            Define.Input_Frm_Num = 1
            Define.Realay_define_Num_In = 1
            Define.Realay_define_Num_Out = 1

            Dim forms As New List(Of Func(Of Form)) From {
                Function() New Frm_Engine(), Function() New Frm_Engine_Safety(), Function() New Frm_Engine_Speed1(),
                Function() New Frm_Prelubrication(), Function() New Frm_Output(), Function() New Frm_Output_Exp(),
                Function() New Frm_Out_Delay_User(), Function() New Frm_Out_Delay_User_MIO14(),
                Function() New Frm_M01(), Function() New Frm_Speed_MIO14(), Function() New Frm_RPU560(),
                Function() New Frm_RPU560_Data(), Function() New Frm_Sensor_Enable(), Function() New Frm_SPN(),
                Function() New Frm_CustomInterface(), Function() New Frm_BCInterface(), Function() New Frm_StatusInterface(),
                Function() New Frm_HMC9000_Event(), Function() New Frm_PLC_Function_User(),
                Function()
                    Define.Input_Addr_PY = 674
                    Return New Frm_InPut_User()
                End Function,
                Function()
                    Define.Input_Addr_PY = 3982
                    Return New Frm_InPut_DIN16_User()
                End Function,
                Function()
                    Define.Input_Addr_PY = 7121
                    Return New Frm_InPut_User_MIO14()
                End Function,
                Function()
                    Define.Sensor_Addr = 224
                    Return New Frm_SensorRange()
                End Function,
                Function()
                    Define.Sensor_Addr = 6094
                    Return New Frm_Range1()
                End Function}

            For Each make In forms
                Dim f = make()
                Try
                    f.Show()
                    Application.DoEvents()
                    Assert.False(String.IsNullOrEmpty(f.Text), f.Name & " has no title")
                    AssertApart(f.Name, f)
                Finally
                    f.Dispose()
                End Try
            Next
        Finally
            Define.IndataConfig_SYDETIX = saved.Item1 : Define.InitConfig_SYDETIX = saved.Item2
            Define.RealTimeData = saved.Item3 : Define.InitValue(1) = saved.Item4 : Define.Tag_treeview = saved.Item5
            Define.SPN_Frm_Num = saved.Item6 : Define.Interface_Num = saved.Item7 : Define.Output_Frm_Num = saved.Item8
            Define.Input_Frm_Num = saved.Item9 : Define.Input_Addr_PY = saved.Item10 : Define.Output_Addr_PY = saved.Item11
            Define.Sensor_Addr = saved.Item12 : Define.Realay_define_Num_In = saved.Item13 : Define.Realay_define_Num_Out = saved.Item14
        End Try
    End Sub

    ' Visible siblings have a size, do not overlap and stay inside a box that does not scroll.
    Private Shared Sub AssertApart(form As String, parent As Control)
        Dim kids = parent.Controls.Cast(Of Control)().Where(Function(c) c.Visible).ToList()
        For i = 0 To kids.Count - 1
            Dim a = kids(i)
            Assert.True(a.Width > 0 AndAlso a.Height > 0, form & "." & a.Name & " has no size")
            If Not (TypeOf parent Is ScrollableControl AndAlso CType(parent, ScrollableControl).AutoScroll) AndAlso Not TypeOf parent Is Form Then
                Assert.True(New Rectangle(Point.Empty, parent.Size).Contains(a.Bounds), form & "." & a.Name & " " & a.Bounds.ToString() & " lies outside " & parent.Name & " " & parent.Size.ToString())
            End If
            For j = i + 1 To kids.Count - 1
                Assert.False(a.Bounds.IntersectsWith(kids(j).Bounds), form & "." & a.Name & " overlaps " & kids(j).Name)
            Next
            If TypeOf a Is Panel OrElse TypeOf a Is GroupBox Then AssertApart(form, a)
        Next
    End Sub
End Class
