' Shows the results of the double suction and double discharge riser calculations on a Windows
' form. A caller creates the form and then calls CalcRisersText with two Single flags and the
' result strings, which are already formatted. The flags decide which group of riser controls is
' visible and which group gets its text. A flag counts as skipped only when it is exactly zero;
' any other value, negative ones included, counts as calculated. The menu item and the close
' button both just close the form.
#Region " Double Risers "

#Region " Class Summary "
'''<summary>
''' In the Double Risers form the user views the Double Risers calculations results.
'''</summary>
#End Region
''' <summary>
''' Keeps no state beyond the designer controls; every value arrives as a string, so no number
''' formatting or unit conversion happens here.
''' </summary>
Public Class DoubleRisers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' InitializeComponent must run before CalcRisersText is called, because that method sets
    ''' properties on the controls it creates.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '***** This call is required by the Windows Form Designer. *****
        InitializeComponent()

        '***** Add any initialization after the InitializeComponent() call *****

    End Sub

    

    '***** This procedure displays results of the "Double Risers Calcultions" options and dimensions the pipes. *****
    Public Sub CalcRisersText(ByVal sn23 As Single, ByVal sn32 As Single, ByVal strSucRiserLng As String, _
                              ByVal strSucRiserOD1 As String, ByVal strSucRiserTons1 As String, _
                              ByVal strSucRiserPD1 As String, ByVal strSucRiserVel1 As String, _
                              ByVal strSucRiserOD2 As String, ByVal strSucRiserTons2 As String, _
                              ByVal strSucRiserPD2 As String, ByVal strSucRiserVel2 As String, _
                              ByVal strSucRiserTotPD As String, ByVal strSucRiserOil As String, _
                              ByVal strDisRiserLng As String, ByVal strDisRiserOD1 As String, _
                              ByVal strDisRiserTons1 As String, ByVal strDisRiserPD1 As String, _
                              ByVal strDisRiserVel1 As String, ByVal strDisRiserOD2 As String, _
                              ByVal strDisRiserTons2 As String, ByVal strDisRiserPD2 As String, _
                              ByVal strDisRiserVel2 As String, ByVal strDisRiserTotPD As String, _
                              ByVal strDisRiserOil As String)



        '***** Double Suction Riser Calculation Results *****
        If sn23 = 0 Then 'If not paralleling both condensers just display the discharge riser data.
            ' The suction flag is tested first, so when sn23 is zero the discharge group is shown
            ' whatever sn32 holds. When both flags are nonzero neither branch runs, and every
            ' control keeps the visibility it already had. Example: sn23 = 0 and sn32 = 4 hides
            ' the suction group and shows the discharge group.
            lblLinearlengthSuction.Visible = False
            txtSucRiserLng.Visible = False
            lblDoubleSuctionRisers.Visible = False
            txtSucRiserOD1.Visible = False
            txtSucRiserTons1.Visible = False
            txtSucRiserPD1.Visible = False
            txtSucRiserVel1.Visible = False
            txtSucRiserOD2.Visible = False
            txtSucRiserTons2.Visible = False
            txtSucRiserPD2.Visible = False
            txtSucRiserVel2.Visible = False
            txtSucRiserTotPD.Visible = False
            txtSucRiserOil.Visible = False
            lblIfUsingSuction.Visible = False


            '***** Double Discharge Riser Calculation Results *****
            lblLinearlengthDischarge.Visible = True
            ' These mirror the suction controls one for one, so adding a result box means adding
            ' it to all four visibility lists and to the matching text block below.
            txtDisRiserLng.Visible = True
            lblDoubleDischargeRisers.Visible = True
            txtDisRiserOD1.Visible = True
            txtDisRiserTons1.Visible = True
            txtDisRiserPD1.Visible = True
            txtDisRiserVel1.Visible = True
            txtDisRiserOD2.Visible = True
            txtDisRiserTons2.Visible = True
            txtDisRiserPD2.Visible = True
            txtDisRiserVel2.Visible = True
            txtDisRiserTotPD.Visible = True
            txtDisRiserOil.Visible = True
            lblIfUsingDischarge.Visible = True

        ElseIf sn32 = 0 Then 'If not paralleling both condensers just display the suction riser data.
            ' Reached only when sn23 is nonzero; for example, sn23 = 2 and sn32 = 0 hides the
            ' discharge group and shows the suction group.
            lblLinearlengthDischarge.Visible = False
            txtDisRiserLng.Visible = False
            lblDoubleDischargeRisers.Visible = False
            txtDisRiserOD1.Visible = False
            txtDisRiserTons1.Visible = False
            txtDisRiserPD1.Visible = False
            txtDisRiserVel1.Visible = False
            txtDisRiserOD2.Visible = False
            txtDisRiserTons2.Visible = False
            txtDisRiserPD2.Visible = False
            txtDisRiserVel2.Visible = False
            txtDisRiserTotPD.Visible = False
            txtDisRiserOil.Visible = False
            lblIfUsingDischarge.Visible = False

            '***** Double Suction Riser Calculation Results *****
            lblLinearlengthSuction.Visible = True
            txtSucRiserLng.Visible = True
            lblDoubleSuctionRisers.Visible = True
            txtSucRiserOD1.Visible = True
            txtSucRiserTons1.Visible = True
            txtSucRiserPD1.Visible = True
            txtSucRiserVel1.Visible = True
            txtSucRiserOD2.Visible = True
            txtSucRiserTons2.Visible = True
            txtSucRiserPD2.Visible = True
            txtSucRiserVel2.Visible = True
            txtSucRiserTotPD.Visible = True
            txtSucRiserOil.Visible = True
            lblIfUsingSuction.Visible = True

        End If


        ' Text is filled in a separate pass from visibility, so with both flags nonzero both
        ' groups get their values. A zero flag leaves that group's text boxes untouched rather
        ' than cleared.
        If sn23 = 0 Then 'Suction Riser calc was skipped - do not show the results.
        Else
            ' Each string is shown exactly as passed; an empty string simply leaves its box blank.
            txtSucRiserLng.Text = strSucRiserLng
            txtSucRiserOD1.Text = strSucRiserOD1
            txtSucRiserTons1.Text = strSucRiserTons1
            txtSucRiserPD1.Text = strSucRiserPD1
            txtSucRiserVel1.Text = strSucRiserVel1
            txtSucRiserOD2.Text = strSucRiserOD2
            txtSucRiserTons2.Text = strSucRiserTons2
            txtSucRiserPD2.Text = strSucRiserPD2
            txtSucRiserVel2.Text = strSucRiserVel2
            txtSucRiserTotPD.Text = strSucRiserTotPD
            txtSucRiserOil.Text = strSucRiserOil
        End If


        ' Tested on its own flag, independently of the suction check above, so both, one or
        ' neither group may be filled.
        If sn32 = 0 Then 'Discharge Riser calc was skipped - do not show the results.
        Else
            '***** Double Discharge Riser Calculation Results *****
            txtDisRiserLng.Text = strDisRiserLng
            ' Each numbered branch gets its own OD, tons, PD and velocity box, and one total PD
            ' box and one oil box serve the pair.
            txtDisRiserOD1.Text = strDisRiserOD1
            txtDisRiserTons1.Text = strDisRiserTons1
            txtDisRiserPD1.Text = strDisRiserPD1
            txtDisRiserVel1.Text = strDisRiserVel1
            txtDisRiserOD2.Text = strDisRiserOD2
            txtDisRiserTons2.Text = strDisRiserTons2
            txtDisRiserPD2.Text = strDisRiserPD2
            txtDisRiserVel2.Text = strDisRiserVel2
            txtDisRiserTotPD.Text = strDisRiserTotPD
            txtDisRiserOil.Text = strDisRiserOil
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this only closes the form, the same as btnClose.
    ''' </summary>
    Public Sub mnuPipeSizes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPipeSizes.Click
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class

#End Region
