''' <summary>
''' Works out the oil to add for the system's refrigerant charge. Shown modeless from the results
''' form's Calculate Additional Oil button, which sets sngTSC before Show.
''' </summary>
Public Class AdditionalRefrigOil

    ''' <summary>
    ''' Total system charge in oz.
    ''' </summary>
    Public sngTSC As Single

    Private Sub AdditionalRefrigOil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblTSCDisplay.Text = sngTSC.ToString
        txtCompressorOilOz.Text = factory_oil_charge.ToString
    End Sub

    ''' <summary>
    ''' Oil to add = 2.2% of the total system charge less a tenth of the compressor's own oil
    ''' charge, all in oz; none when that is below 0. For example, 278 oz and 40 oz give 6.116 - 4
    ''' = 2.116. The result is kept in Globals.additional_oil for the report.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        factory_oil_charge = Val(txtCompressorOilOz.Text)
        additional_oil = sngTSC * 0.022 - 0.1 * factory_oil_charge
        If additional_oil < 0 Then
            additional_oil = 0
        End If
        lblAddOilDisplay.Text = additional_oil.ToString("##0.00")
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
