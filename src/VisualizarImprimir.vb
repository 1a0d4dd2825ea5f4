''' <summary>
''' Shows a customer record as a single printable page. Set the four public fields before the page
''' is drawn. The PrintPage handler draws them as label and value rows, the numeric control resizes
''' the preview, and the print button sends the same page to the printer.
''' </summary>
Public Class VisualizarImprimir
    ''' <summary>
    ''' These four fields are read every time a page is drawn, for the preview and for printing.
    ''' </summary>
    Public cnome As String
    Public ccodigo As String
    Public cendereco As String
    Public ctelefone As String
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The Using block disposes both fonts after each page. HasMorePages stays False, so every
        ' job is one page.
        Using titulo As New Font("arial", 40, FontStyle.Regular), fonte As New Font("arial", 15, FontStyle.Regular)
            e.Graphics.DrawString("Dados do Cliente", titulo, Brushes.Black, 160, 80)

            ' Labels start at x 20 and values at x 220. Rows sit 30 units apart, at y 200, 230,
            ' 260 and 290.
            e.Graphics.DrawString("Código   : ", fonte, Brushes.Black, 20, 200)
            e.Graphics.DrawString(ccodigo, fonte, Brushes.Black, 220, 200)

            e.Graphics.DrawString("Nome     : ", fonte, Brushes.Black, 20, 230)
            e.Graphics.DrawString(cnome, fonte, Brushes.Black, 220, 230)

            e.Graphics.DrawString("Endereço : ", fonte, Brushes.Black, 20, 260)
            e.Graphics.DrawString(cendereco, fonte, Brushes.Black, 220, 260)

            e.Graphics.DrawString("Telefone : ", fonte, Brushes.Black, 20, 290)
            e.Graphics.DrawString(ctelefone, fonte, Brushes.Black, 220, 290)
        End Using

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' After the preview, the document still holds the preview's controller: print to the printer.
        PrintDocument1.PrintController = New System.Drawing.Printing.StandardPrintController
        PrintDocument1.Print()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim barra As Integer

        ' CInt rounds the decimal value. A value of 50 makes the preview 500 by 500 pixels.
        barra = CInt(NumericUpDown1.Value)

        PrintPreviewControl1.Size = New System.Drawing.Size(barra * 10, barra * 10)

        ' AutoZoom scales the page to fit the new size.
        PrintPreviewControl1.AutoZoom = True

    End Sub
End Class
