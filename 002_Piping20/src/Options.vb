Public Class Options
    ''' <summary>
    ''' The Form1 that opened this dialog; it gets the hot gas bypass multiplier.
    ''' </summary>
    Public Info As Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOptionsClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptionsClose.Click
        Form1.Cond22 = txtR22CondTempDegF.Text
        Form1.SubCl22 = txtR22LiqSubcoolingDegF.Text
        Form1.Suct22 = txtR22SaturatedSuctionTempDegF.Text
        Form1.SH22 = txtR22SuctionSuperheatDegF.Text
        Form1.Cond134 = txtR134aCondTempDegF.Text
        Form1.SubCl134 = txtR134aLiqSubcoolingDegF.Text
        Form1.Suct134 = txtR134aSaturatedSuctionTempDegF.Text
        Form1.SH134 = txtR134aSuctionSuperheatDegF.Text
        ' Convert.ToSingle throws on empty or non-numeric text, skipping Close after the values
        ' above are already stored.
        Info.sngHgbMult = Convert.ToSingle(txtHGBMult.Text)
        Me.Close()
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub lblRefrigR22R407CR410A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRefrigR22R407CR410A.Click

    End Sub
End Class
