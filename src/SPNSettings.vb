''' <summary>
''' One user-defined SPN of Frm_SPN: a box titled sTitle with the SPN number and its Chinese (CN)
''' and English (EN) names. The number is 32 bits wide; Frm_SPN stores it in two config words.
''' </summary>
Public Class SPNSettings

    Public Property sTitle() As String
        Get
            Return GroupBox1.Text
        End Get
        Set(ByVal value As String)
            GroupBox1.Text = value
        End Set
    End Property

    Public Property sNum() As String
        Get
            Return LblNum.Text
        End Get
        Set(ByVal value As String)
            LblNum.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The SPN number; digits still being typed count too (the box itself takes them only when
    ''' it loses the focus).
    ''' </summary>
    Public Property SPN() As UInteger
        Get
            Dim Typed As Decimal
            If Decimal.TryParse(NumSPN.Text, Typed) AndAlso Typed >= 0 AndAlso Typed <= NumSPN.Maximum Then Return CUInt(Typed)
            Return CUInt(NumSPN.Value)
        End Get
        Set(ByVal value As UInteger)
            NumSPN.Value = value
        End Set
    End Property

    ''' <summary>
    ''' The Chinese name; never Nothing, since Frm_SPN calls Replace on it (Nothing sets "").
    ''' </summary>
    Public Property CN() As String
        Get
            Return TextBox1.Text
        End Get
        Set(ByVal value As String)
            TextBox1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The English name; never Nothing (Nothing sets "").
    ''' </summary>
    Public Property EN() As String
        Get
            Return TextBox2.Text
        End Get
        Set(ByVal value As String)
            TextBox2.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Names are kept to 20 bytes, as on every other name box.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        Common.ChkTxtMaxByte(sender, 20)
    End Sub
End Class
