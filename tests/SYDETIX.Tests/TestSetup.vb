' The program keeps its state in shared modules and default form instances: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Keeps the program's link and mode globals as a test class found them and gives them back on
''' Dispose, so that one class's leftovers (a password right, a pending write,
''' an open client) do not steer the next one.
''' </summary>
Public Class ProgramState
    Implements IDisposable

    Private ReadOnly Kept() As String = Define.InitValue.Clone()
    Private ReadOnly Style As Byte = Define.ComStyle
    Private ReadOnly Power As Byte = Define.OperatePower
    Private ReadOnly Flag As Byte = Define.ReadWriteFlag
    Private ReadOnly Work As Byte = Define.WorkNum
    Private ReadOnly Cmd As Define.Cmd = Define.ComCmd
    Private ReadOnly Usb As Boolean = Define.USB_Com
    Private ReadOnly Client As ModbusTCP = Define.TCPClient

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        If Define.TCPClient IsNot Client Then
            If Define.TCPClient IsNot Nothing Then Define.TCPClient.DisConnect()
            Define.TCPClient = Client
        End If
        Kept.CopyTo(Define.InitValue, 0)
        Define.ComStyle = Style
        Define.OperatePower = Power
        Define.ReadWriteFlag = Flag
        Define.WorkNum = Work
        Define.ComCmd = Cmd
        Define.USB_Com = Usb
        Define.IfWriteConfig = False
    End Sub
End Class
