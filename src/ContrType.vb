''' <summary>
''' Pairs each controller type's numeric code with its display name, for example 9100 with SYDETIXA.
''' </summary>
Public Class ContrType
    Public Const SYDETIXA As UShort = 9100
    Public Const SYDETIXA_Str As String = "SYDETIXA"
    Public Const SYDETIXS As UShort = 9120
    Public Const SYDETIXS_Str As String = "SYDETIXS"
    Public Const MIO14 As UShort = 570
    Public Const MIO14_Str As String = "MIO14"
End Class
