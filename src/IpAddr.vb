''' <summary>
''' IPv4 address entry: four boxes of up to three digits, read and set as one dotted string.
''' </summary>
Public Class IpAddr
    Inherits System.Windows.Forms.UserControl

    Private Parts(3) As TextBox

    Public Sub New()
        Dim x As Integer = 0
        BorderStyle = BorderStyle.Fixed3D
        BackColor = SystemColors.Window
        Size = New Size(124, 21)
        For i = 0 To 3
            Parts(i) = New TextBox
            Parts(i).BorderStyle = BorderStyle.None
            Parts(i).MaxLength = 3
            Parts(i).TextAlign = HorizontalAlignment.Center
            Parts(i).SetBounds(x + 2, 3, 24, 16)
            AddHandler Parts(i).KeyPress, AddressOf Part_KeyPress
            Controls.Add(Parts(i))
            x = x + 30
            If i < 3 Then
                Dim Dot As New Label
                Dot.Text = "."
                Dot.AutoSize = False
                Dot.SetBounds(x - 4, 2, 6, 16)
                Controls.Add(Dot)
            End If
        Next
        IpAddress = "127.0.0.1"
    End Sub

    ''' <summary>
    ''' The address as "a.b.c.d"; an empty box reads as 0. Setting it fills the boxes from the
    ''' dotted parts.
    ''' </summary>
    Public Property IpAddress As String
        Get
            Dim s(3) As String
            For i = 0 To 3
                s(i) = CStr(Val(Parts(i).Text))
            Next
            Return String.Join(".", s)
        End Get
        Set(ByVal value As String)
            Dim s() As String = value.Split("."c)
            For i = 0 To 3
                Parts(i).Text = IIf(i < s.Length, s(i), "")
            Next
        End Set
    End Property

    ''' <summary>
    ''' Only digits go in; a dot moves on to the next box.
    ''' </summary>
    Private Sub Part_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim i As Integer = Array.IndexOf(Parts, sender)
        If e.KeyChar = "."c Then
            If i < 3 Then Parts(i + 1).Focus()
            e.Handled = True
        ElseIf Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
End Class
