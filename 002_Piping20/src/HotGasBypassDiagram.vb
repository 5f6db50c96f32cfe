Public Class HotGasBypassDiagram
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPrint.Click
        Dim prtdoc As New System.Drawing.Printing.PrintDocument

        ' Print goes to the default printer without a dialog, raising PrintPage for each page.
        AddHandler prtdoc.PrintPage, AddressOf PrintPage
        prtdoc.Print()
    End Sub
    
    Protected Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Setting this False ends the job after this page, so the diagram always prints on one
        ' sheet.
        e.HasMorePages = False

        ' Paint the image onto the printer's graphics object.
        e.Graphics.DrawImageUnscaled(Me.pbxHotGasBypassDiagram.BackgroundImage, 0, 0)
    End Sub
    
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
End Class
