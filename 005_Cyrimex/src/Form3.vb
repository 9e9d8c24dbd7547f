''' <summary>
''' On a button click, adds the printer's first paper size named A5 to a combo box, which shows it
''' by its PaperName.
''' </summary>
Public Class Form3

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        comboPaperSize.DisplayMember = "PaperName"

        For m As Integer = 0 To CInt(printDoc.PrinterSettings.PaperSizes.Count - 1)
            If printDoc.PrinterSettings.PaperSizes(m).PaperName = "A5" Then
                Dim papersize As Printing.PaperSize = printDoc.PrinterSettings.PaperSizes(m)
                comboPaperSize.Items.Add(papersize)
                ' Stopping at the first match adds at most one entry per click.
                Exit Sub
            End If
        Next
    End Sub
End Class
