' Shows a diagram image in a picture box and prints it as one page from the Print menu item; Exit
' closes the form.
Imports System.Drawing.Printing

Public Class DRDiagram
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Dim prt As New PrintDocument()
        AddHandler prt.PrintPage, AddressOf Me.PrintPage
        prt.Print()
    End Sub

    Protected Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        e.HasMorePages = False
        ' The image is drawn at the top-left corner of the page at its own size, and setting
        ' HasMorePages to False ends the print job after this page.
        e.Graphics.DrawImageUnscaled(PictureBox1.Image, 0, 0)
    End Sub
End Class
