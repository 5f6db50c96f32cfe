Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ' SKELETON (issue 4 replaces these)
    Public Sub btnWarnings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub ShowLineSize(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn5 As Single, ByVal sn8 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn17 As Single, ByVal sn23 As Single, ByVal sn26 As Single, ByVal sn32 As Single, ByVal sngHGBMin As Single, ByVal HgbLinTotFt As Single, ByVal HgbLinNetVertRiserFt As Single, ByVal chkHP As Boolean, ByVal chkUnderground As Boolean, ByVal intRefrig As Integer)
    End Sub
    Public Sub SelectLiquidWarning()
    End Sub
    Public Sub SelectSuctionWarning()
    End Sub
    Public Sub IncrSucTotSize()
    End Sub
    Public Sub IncrHgbMinSize()
    End Sub
    Public Sub DecrHgbMinSize()
    End Sub
    Public Sub CalcRisers()
    End Sub
End Class
