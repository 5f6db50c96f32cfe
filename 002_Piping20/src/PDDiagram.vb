Public Class PDDiagram

    Private Sub mnuPDDiagramExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPDDiagramExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sends the diagram to the default printer without a print dialog or preview.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        ' Purpose:  Prints the pump down diagram
        '
        ' Outputs:  Printed image of the diagram
        '
        '===========================================================================
        ' Dimension a printing document. 
        Dim prtPD As New System.Drawing.Printing.PrintDocument

        ' Add a handler for the page print event. 
        AddHandler prtPD.PrintPage, AddressOf PrintPage

        ' Print the page. 
        prtPD.Print()
    End Sub

    Protected Sub PrintPage(ByVal sender As Object, _
            ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' One page only; drawn at its own size from the page origin, so a larger diagram is
        ' clipped, not shrunk.
        e.HasMorePages = False
        ' Draw the picture unscaled. 
        e.Graphics.DrawImageUnscaled(pBxCompPumpDwnDiag.Image, 0, 0)
    End Sub

End Class
