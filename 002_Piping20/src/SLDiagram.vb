Public Class SLDiagram

    Private Sub mnuSLDiagramExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSLDiagramExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the suction line diagram to the default printer without a print dialog or preview.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Dim prtSL As New System.Drawing.Printing.PrintDocument

        AddHandler prtSL.PrintPage, AddressOf PrintPage

        prtSL.Print()
    End Sub

    Protected Sub PrintPage(ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' One page, the picture drawn unscaled from the page origin.
        e.HasMorePages = False
        e.Graphics.DrawImageUnscaled(pBxSuctionLineDiag.Image, 0, 0)
    End Sub

End Class
