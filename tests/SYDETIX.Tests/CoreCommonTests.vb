''' <summary>
''' Core pieces as Common.vb uses them: the TCP/IP link and the settings (needs Common.vb in the
''' build).
''' </summary>
Public Class CoreCommonTests
    ' Over TCP/IP, ReadWriteData reads registers into InData and writes one, through ModbusTCP.
    <Fact>
    Public Sub ReadWriteDataOverModbusTcp()
        Dim requests As New List(Of Byte())
        Dim port = CoreTests.Serve(requests, Function(q)
                                                 If q(7) = 6 Then Return {q.ToArray()}
                                                 Return {New Byte() {q(0), q(1), 0, 0, 0, 7, q(6), 3, 4, &H23, &H90, 0, 1}}
                                             End Function)
        TCPClient = New ModbusTCP("127.0.0.1", CUShort(port))
        Try
            TCPClient.Connect()
            Assert.True(CoreTests.WaitFor(Function() TCPClient.Connected, 3000))
            ComStyle = 3 : USB_Com = False : Com_Err = False
            ComCmd.RModeConfig = False : ComCmd.RConfig = False
            Assert.True(ReadWriteData(0, 3, 386, 2))
            Assert.Equal(New UShort() {9104, 1}, InData.Take(2))
            Assert.True(ReadWriteData(0, 6, 30000, 0))
            Assert.Equal(New Byte() {0, 6, &H75, &H30, 0, 0}, requests(1).Skip(6))
        Finally
            TCPClient.DisConnect()
            TCPClient = Nothing
            ComStyle = 0
        End Try
    End Sub

    ' SaveConfig stores the seven InitValue slots in the user settings; after a reload from
    ' disk ReadInitValue gives them back, and fresh settings give a usable language and link.
    <Fact>
    Public Sub SettingsSavedAndReadBack()
        Dim old = CType(InitValue.Clone(), String())
        Try
            InitValue = {"SYDETIXS", "1", "TCP/IP", "19200", "11", "22", "33"}
            SaveConfig()
            ReDim InitValue(6)
            SYDETIX.My.MySettings.Default.Reload()
            ReadInitValue()
            Assert.Equal(New String() {"SYDETIXS", "1", "TCP/IP", "19200", "11", "22", "33"}, InitValue)
            SYDETIX.My.MySettings.Default.Reset()
            ReadInitValue()
            Assert.Equal(New String() {"SYDETIXA", "0", "USB", "9600"}, InitValue.Take(4))
        Finally
            InitValue = old
            SYDETIX.My.MySettings.Default.Reset()
        End Try
    End Sub
End Class
