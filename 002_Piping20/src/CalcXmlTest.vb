''' <summary>
''' Test form that, on each button click, runs the same lookup through one shared data set twice,
''' first "GreaterThan" and then "LessThan", taking every input straight from text boxes and showing
''' each result in its own label.
''' </summary>
Public Class CalcXmlTest
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Created with the form and reused by both calls on every click.
    ''' </summary>
    Public RPCalcXmlDataSet As New RPCalcXmlDataSet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnLookUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLookUp.Click
        lblGTRow0.Text = Me.RPCalcXmlDataSet.RefrigTestCalc( _
            "GreaterThan", _
            txtKeyLookUpFdName.Text, _
            txtKeyLookUp.Text, _
            txtLookUpValue.Text, _
            txtDSTableName.Text, _
            txtstrXmlFileName.Text, _
            txtstrXsdFileName.Text, _
            0)

        ' Same inputs and trailing 0 as the first call; only the comparison name differs.
        lblLTRow0.Text = Me.RPCalcXmlDataSet.RefrigTestCalc( _
            "LessThan", _
            txtKeyLookUpFdName.Text, _
            txtKeyLookUp.Text, _
            txtLookUpValue.Text, _
            txtDSTableName.Text, _
            txtstrXmlFileName.Text, _
            txtstrXsdFileName.Text, _
            0)

    End Sub
End Class
