''' <summary>
''' The settings as Common.vb reads and saves them (needs Common.vb in the build).
''' </summary>
Public Class CoreCommonTests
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
