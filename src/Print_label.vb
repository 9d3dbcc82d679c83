''' <summary>
''' Label-print dialog of Frm_Output_Exp: lists the 16 output labels of the open DOUT16 module (the
''' block at Output_Addr_PY, 4334 or 4494) from IndataConfig_SYDETIX — the alarm text for an alarm
''' output (+0 = 500, item +3), else the function text (+0) — and prints them one per line.
''' </summary>
Public Class Print_label
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The list is both display and print source: PrintPage reads its Items back, so the printed
    ''' lines are exactly what the dialog shows.
    ''' </summary>
    Private ReadOnly Labels As New ListBox With {.Location = New Point(8, 8), .Size = New Size(420, 300)}
    Private WithEvents PrintButton As New Button With {.Location = New Point(8, 316), .AutoSize = True}
    Private WithEvents Document As New Printing.PrintDocument

    Private Sub Print_label_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitValue(1) = 0 picks Chinese, any other value English; the module number is 2 when
        ' Output_Addr_PY is 4494, otherwise 1, and this title is also printed as the header line.
        Text = IIf(InitValue(1) = 0, "打印标签", "Print Labels") & " DOUT16-" & IIf(Output_Addr_PY = 4494, 2, 1)
        PrintButton.Text = IIf(InitValue(1) = 0, "打印", "Print")
        ClientSize = New Size(436, 350)
        Controls.Add(Labels)
        Controls.Add(PrintButton)
        For i = 0 To 15
            ' Each output takes 10 config words, so DO3 (i = 2) of the module at 4334 starts at
            ' word 4354.
            Dim addr As Integer = Output_Addr_PY + 10 * i
            If IndataConfig_SYDETIX(addr) = 500 Then
                Labels.Items.Add("DO" & (i + 1) & "  " & GetLanString(IndataConfig_SYDETIX(addr + 3), ParaSet.Output106_C, ParaSet.Output106_E))
            Else
                Labels.Items.Add("DO" & (i + 1) & "  " & GetLanString(IndataConfig_SYDETIX(addr), ParaSet.Output_C, ParaSet.Output_E))
            End If
        Next
    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        Try
            Using dialog As New PrintDialog With {.Document = Document}
                ' Because the dialog is bound to Document, the printer chosen there is kept in
                ' Document's settings; Cancel leaves without printing.
                If dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            End Using
            Document.Print()
        Catch ex As Exception
            ' Printing errors are shown to the user instead of escaping the click handler.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Document_PrintPage(ByVal sender As Object, ByVal e As Printing.PrintPageEventArgs) Handles Document.PrintPage
        ' All lines go on one page, 1.5 font heights apart below the top margin, since
        ' HasMorePages is never set.
        Dim y As Single = e.MarginBounds.Top
        e.Graphics.DrawString(Text, Font, Brushes.Black, e.MarginBounds.Left, y)
        For Each line As String In Labels.Items
            y += Font.GetHeight(e.Graphics) * 1.5
            e.Graphics.DrawString(line, Font, Brushes.Black, e.MarginBounds.Left, y)
        Next
    End Sub
End Class
