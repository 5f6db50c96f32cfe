' Menu and button handlers for the pipe sizing form, plus a helper that builds blank padding for
' printed output. Menu items close the form, start printing through PrintCalc, or open the piping
' guide PDF. Buttons either pass the displayed total to a new AdditionalRefrigOil form or run
' CalcRisers. Several text and click handlers are wired to controls but have empty bodies.
Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

#Region " My Functions "

    ''' <summary>
    ''' Builds a string of PrintSpaceInteger spaces by adding one per loop pass, so 3 gives three
    ''' spaces. A count of zero or less skips the loop and returns an empty string.
    ''' </summary>
    Public Function InsertPrintSpace(ByVal PrintSpaceInteger As Integer) As String

        Dim intPrintCounter As Integer
        Dim strPrintSpace As String = ""

        For intPrintCounter = 0 To PrintSpaceInteger - 1

            If strPrintSpace = "" Then

                strPrintSpace = " "

            Else

                strPrintSpace = strPrintSpace & " "

            End If

        Next

        Return (strPrintSpace)

    End Function

#End Region

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        PrintCalc()
    End Sub

    Private Sub btnAOR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAOR.Click

        ' An empty label would make Convert.ToSingle throw, so it is set to "0" first, which also
        ' changes the visible text. Any other non-numeric text still reaches the conversion
        ' unchanged.
        If lblTSCDisplay.Text = "" Then

            lblTSCDisplay.Text = "0"

        End If

        Dim orefrigoil As New AdditionalRefrigOil
        orefrigoil.sngTSC = Convert.ToSingle(lblTSCDisplay.Text)
        ' Show opens the new form modelessly, so this handler returns at once.
        orefrigoil.Show()

    End Sub

    Private Sub btnDoubleSuctionRiser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoubleSuctionRiser.Click
        CalcRisers()
    End Sub

    Private Sub txtDisTotLbsLine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDisTotLbsLine.TextChanged

    End Sub

    Private Sub txtSucTotEquivFt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSucTotEquivFt.TextChanged

    End Sub

    Private Sub txtVerticalVelocityAtTotalCapacity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVerticalVelocityAtTotalCapacity.TextChanged

    End Sub

    Private Sub lblTSCDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTSCDisplay.Click

    End Sub

    Private Sub txtSucVertLbsLine_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucVertLbsLine.TextChanged

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' The relative file name resolves against the process's current directory, and the shell
        ' opens it with whatever viewer is associated with PDF files.
        System.Diagnostics.Process.Start("Piping_Guide.pdf")
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    Private Sub txtTotalPDFullCapacity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotalPDFullCapacity.TextChanged

    End Sub
End Class
