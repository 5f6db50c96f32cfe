''' <summary>
''' Form that does nothing on load and only closes itself when its close button is clicked.
''' </summary>
Public Class PipeCalcWarnings

    Private Sub PipeCalcWarnings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
