' Takes a full set of piping inputs, stores them on the form, and runs the refrigerant property
' and line-sizing calculations for the refrigerant that intRefrig selects. Each refrigerant branch
' drives the shared R22Sub and R22Calc objects in a fixed order. It passes their properties to the
' Lline, Sline and Dline objects and checks both eflag values to decide whether to show a message.
' When the hot-gas line is at least 1 ft long, the same chain runs again at the reduced capacity
' sngHGBMin and fills HgbLline, HgbSline and HgbDline. ShowLineSize then fills the displays, and
' the additional and total refrigerant figures are worked out last.
Option Strict Off
Option Explicit On

Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The integer selectors choose the paths. intRefrig 0 to 3 picks one of four calculation
    ''' branches. intCompressorType 0 locks two minimum-capacity boxes, and 1 or 2 shows the
    ''' reduced-load suction outputs. A value of 0 or less in sn8, sn17 or sn26 skips the matching
    ''' liquid, suction or discharge line sizing, and HgbLinTotFt below 1 skips the whole
    ''' reduced-capacity pass. chkHP and chkUnderground are only handed on to ShowLineSize, and the
    ''' contractor strings are only stored.
    ''' </summary>
    Public Sub PassLineValues(ByVal intCompressorType As Integer, ByVal intCustNumber As Integer, ByVal intRefrig As Integer, ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, _
    ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn16 As Single, ByVal sn2 As Single, ByVal sn3 As Single, _
    ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, _
    ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
    ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, ByVal sn31 As Single, ByVal sn32 As Single, _
    ByVal sn34 As Single, ByVal sn5 As Single, ByVal sn6 As Single, ByVal sn7 As Single, _
    ByVal chkHP As Integer, ByVal chkUnderground As Integer, ByVal sngOil78 As Single, ByVal sngOil118 As Single, _
    ByVal FactoryChargeOz As Single, ByVal FactoryChargeIbs As Single, ByVal IncludedLineLengthFt As Single, _
    ByVal CoilAddedOz As Single, ByVal sngFtOil As Single, ByVal sngPerOil As Single, ByVal HgbLinTotFt As Single, _
    ByVal HgbLinElb90LongDeg As Single, ByVal HgbLinElb90ShortDeg As Single, ByVal HgbLinElb45Deg As Single, ByVal HgbLinValveChkEa As Single, _
    ByVal HgbLinValveSolGlobEa As Single, ByVal HgbLinNetVertRiserFt As Single, ByVal HgbLinPsiLoss As Single, _
    ByVal HgbOthertxt As String, ByVal sngHgbMult As Single, ByVal ContractorCompanyName As String, _
    ByVal ContractorName As String, ByVal Address1 As String, ByVal Address2 As String, ByVal City As String, ByVal StateCountry As String, _
    ByVal PostalCode As String, ByVal PhoneNumber As String, ByVal FaxNumber As String, ByVal EmailAddress As String, ByVal strLiqOtherDescription As String, _
    ByVal strSucOtherDescription As String, ByVal strDisOtherDescription As String)

        ' R22PadLoc and R22PadLocB take R22Sub.Spad1 right after the matching GETENTRO call. Each
        ' is read again before the reduced-capacity pass, so the value used there comes from a
        ' second GETENTRO call rather than being carried over from the full-capacity pass.
        Dim R22PadLoc As Single
        Dim R22PadLocB As Single

        ' This is set before any branch, so every refrigerant code gets a value. Code 0 gives
        ' 0.01, and any other code gives 0.006, including a code that none of the branches below
        ' handles.
        If (intRefrig = 0) Then
            refrig_btu_loss_const = 0.01
        Else
            refrig_btu_loss_const = 0.006
        End If

        ' Type 0 makes the two minimum-capacity boxes read-only. Every other type, not only 1 or
        ' 2, leaves them editable, so a later call with a different type can unlock them again.
        If (intCompressorType = 0) Then
            txtDisMinCapcityTons.ReadOnly = True
            txtHgbMinCapcityTons.ReadOnly = True
        Else
            txtDisMinCapcityTons.ReadOnly = False
            txtHgbMinCapcityTons.ReadOnly = False
        End If

        ' The inputs are copied into form-level fields so they remain on the form after this call
        ' returns. Most calculations below still read the parameters directly, but the final
        ' refrigerant total reads sngSn8, sngIncludedLineLengthFt and sngCoilAddedOz from these
        ' fields, so these copies must happen first.
        intRefrigerant = intRefrig
        intCustomerNumber = intCustNumber

        Oil78 = sngOil78
        Oil118 = sngOil118
        sngFactoryChargeIbs = FactoryChargeIbs
        sngFactoryChargeOz = FactoryChargeOz
        ' Pounds and ounces are combined into one ounce count. For example, 5 lb and 4 oz give 5 *
        ' 16 + 4 = 84. The total-charge display at the end of the method adds this figure, so both
        ' parts must be assigned before this line.
        sngFactoryChargeIbsOz = (sngFactoryChargeIbs * 16) + sngFactoryChargeOz
        sngIncludedLineLengthFt = IncludedLineLengthFt
        sngCoilAddedOz = CoilAddedOz
        Ft = sngFtOil
        Per = sngPerOil
        LiqOtherDescription = strLiqOtherDescription
        SucOtherDescription = strSucOtherDescription
        DisOtherDescription = strDisOtherDescription

        ' Only some of the hot-gas line inputs are kept in fields here. The total length and net
        ' riser are stored further down. The 45-degree elbow count and the multiplier are used
        ' only as parameters in this method.
        strHgbOtherDescript = HgbOthertxt
        sngHgbElbow90Long = HgbLinElb90LongDeg
        sngHgbElbow90Short = HgbLinElb90ShortDeg
        sngHgbValveCheck = HgbLinValveChkEa
        sngHgbValveSolenoid = HgbLinValveSolGlobEa
        sngHgbLinPsiLoss = HgbLinPsiLoss

        ' Each sn parameter is copied to the sngSn field with the same number. The numbering skips
        ' 1, 15, 24 and 33, exactly as the parameter list does.
        sngSn2 = sn2
        sngSn3 = sn3
        sngSn4 = sn4
        sngSn5 = sn5
        sngSn6 = sn6
        sngSn7 = sn7
        sngSn8 = sn8
        sngSn9 = sn9
        sngSn10 = sn10
        sngSn11 = sn11
        sngSn12 = sn12
        sngSn13 = sn13
        sngSn14 = sn14
        sngSn16 = sn16
        sngSn17 = sn17
        sngSn18 = sn18
        sngSn19 = sn19
        sngSn20 = sn20
        sngSn21 = sn21
        sngSn22 = sn22
        sngSn23 = sn23
        sngSn25 = sn25
        sngSn26 = sn26
        sngSn27 = sn27
        sngSn28 = sn28
        sngSn29 = sn29
        sngSn30 = sn30
        sngSn31 = sn31
        sngSn32 = sn32
        sngSn34 = sn34

        ' HgbLinTotFt is also the value that decides, in each refrigerant branch, whether the
        ' reduced-capacity pass runs.
        sngHgbLinTotFt = HgbLinTotFt
        sngHgbLinNetVertRiserFt = HgbLinNetVertRiserFt

        ' Nothing else in this method reads the contractor and address fields; they are only
        ' stored on the form.
        strContractorCompanyName = ContractorCompanyName
        strContractorName = ContractorName
        strAddress1 = Address1
        strAddress2 = Address2
        strCity = City
        strStateCountry = StateCountry
        strPostalCode = PostalCode
        strPhoneNumber = PhoneNumber
        strFaxNumber = FaxNumber
        strEmailAddress = EmailAddress

        'if hgb line exists calculate the minimum
        sngHGBMin = sn3 * sngHgbMult

        'if compressor is variable speed display reduced velocity and reduced pressure drop
        Label3.Visible = intCompressorType = 1 Or intCompressorType = 2

        ' In each of these assignments the first = assigns and the rest compare, so the right side
        ' means (type = 1) Or (type = 2). Type 2 gives True, and type 0 or 3 gives False. When
        ' there is no suction line, the suction branches below hide these controls again whatever
        ' the compressor type.
        txtSucReducedPressureDropPsi.Visible = intCompressorType = 1 Or intCompressorType = 2
        txtSucMinPressureDropPsi.Visible = intCompressorType = 1 Or intCompressorType = 2
        txtSucMinVelocityFpm.Visible = intCompressorType = 1 Or intCompressorType = 2
        lblverticalReduced.Visible = intCompressorType = 1 Or intCompressorType = 2
        txtSucReducedVelocityFpm.Visible = intCompressorType = 1 Or intCompressorType = 2

        ' Every refrigerant branch follows the same order: clear both flags, call the GETENTRO
        ' variant, read Spad1, run the liquid calculation and line, then suction, then discharge,
        ' then optionally repeat all three at reduced capacity. Each line object is handed
        ' R22Calc's properties as they stand at that moment, so the matching CALC method must run
        ' before it.
        If intRefrig = 0 Then
            RefrigerantType = "R-22"
            ' The flags are cleared at the start of the pass, and nothing in this method clears
            ' them again until the reduced-capacity pass. A flag raised early therefore makes each
            ' later check in the same pass show its message again.
            R22Calc.eflag = 0
            R22Sub.eflag = 0

            ' GETENTRO must run before Spad1 is read, because that value is passed to CALCLIQPD as
            ' its last argument.
            R22Sub.GETENTRO(sn6)
            R22PadLoc = R22Sub.Spad1
            R22Calc.CALCLIQPD(sn2, sn4, sn5, sn6, sn7, R22PadLoc)

            ' These copies are taken straight after the liquid calculation, before the suction and
            ' discharge calls run on the same R22Calc object.
            R22CalcLVol = R22Calc.LVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcLDens = R22Calc.LDens
            R22CalcLVis = R22Calc.LVis
            R22CalcSatPsia = R22Calc.SatPsia

            ' A liquid length of 0 or less skips only the line sizing. The liquid property
            ' calculation above has already run either way.
            If sn8 > 0 Then
                Lline.LiquidLine(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
            End If
            ' R22Calc's flag is tested first, so when both flags are 1 only the R22Calc message
            ' appears.
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If

            ' Suction properties are calculated whether or not there is a suction line. SucPsia is
            ' copied right after, before SuctionLine runs.
            R22Calc.CALCSUCPD(sn2, sn6, sn7)
            R22CalcSucPsia = R22Calc.SucPsia
            If sn17 > 0 Then
                ' SuctionLine receives HV and HL as R22Calc holds them at this point, which is
                ' before CALCDISPD runs further down.
                Sline.SuctionLine(sn2, sn3, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' This label is shown here but hidden again by the discharge branch when a
                ' discharge line exists. It therefore stays visible only with a suction line and
                ' no discharge line. For example, sn17 = 50 with sn26 = 0 leaves it shown, while
                ' sn17 = 50 with sn26 = 30 hides it.
                lblGrossCapLossBtuh.Visible = True
            Else
                ' With no suction line, every suction result control is hidden. This includes the
                ' reduced-load velocity and pressure-drop boxes that were just shown above for
                ' compressor type 1 or 2.
                lblSucGross.Visible = False
                ' lblSucGross is placed on the form's Controls collection right after being
                ' hidden. The no-discharge branches below make the same call.
                Me.Controls.Add(lblSucGross)
                btnSucMinDecreaseSize.Visible = False
                btnSucMinIncreaseSize.Visible = False
                lblverticaltotal.Visible = False
                txtPressureDropAtTotalCapacity.Visible = False
                txtVerticalVelocityAtTotalCapacity.Visible = False
                lblMinVelocityFpm.Visible = False
                lblMinPressureDropPsi.Visible = False
                Label4.Visible = False
                txtSucVertLbsLine.Visible = False
                txtSucMinVelocityFullCapcityFpm.Visible = False
                txtSucMinSizeOD.Visible = False
                txtSucMinVelocityFpm.Visible = False
                txtSucMinRiserFt.Visible = False
                txtSucMinCapcityTons.Visible = False
                txtSucMinPressureDropPsi.Visible = False
                lblverticalReduced.Visible = False
                txtSucTotalCapTons.Visible = False
                txtSucTotAddOil.Visible = False
                txtSucTotEquivFt.Visible = False
                txtSucTotSizeOD.Visible = False
                txtSucTotVelocityFpm.Visible = False
                txtSucTotPressureDropPsi.Visible = False
                txtSucReducedVelocityFpm.Visible = False
                txtSucReducedPressureDropPsi.Visible = False
                btnDoubleSuctionRiser.Visible = False
                txtSucTotLbsLine.Visible = False
                btnSucTotDecreaseSize.Visible = False
                btnSucTotIncreaseSize.Visible = False
                txtSucTotGrossCapcityLoss.Visible = False
            End If
            ' Discharge properties are always calculated, and the flags are checked straight
            ' after, before the discharge copies are taken.
            R22Calc.CALCDISPD(sn2, sn6, sn7)

            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            R22CalcDVol = R22Calc.DVol
            ' R22CalcLbMin was already set after the liquid calculation. It is overwritten here,
            ' so after this branch it holds the value read after the discharge calculation.
            R22CalcLbMin = R22Calc.LbMin
            R22CalcDDens = R22Calc.DDens
            R22CalcDVis = R22Calc.DVis
            R22CalcHV = R22Calc.HV
            R22CalcHL = R22Calc.HL
            R22CalcDisPsia = R22Calc.DisPsia

            ' Discharge-line sizing runs only for a positive sn26. Otherwise the Else part hides
            ' the discharge outputs.
            If sn26 > 0 Then
                Dline.DischargeLine(sn2, sn3, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' With a discharge line present, this R-22 branch also hides the add-oil label,
                ' box and ounce label. The other refrigerant branches hide only
                ' lblGrossCapLossBtuh at this point.
                lblGrossCapLossBtuh.Visible = False
                lblAddOilToSystem.Visible = False
                txtDisTotAddOil.Visible = False
                lblAddoilToSystemOz.Visible = False
            Else
                ' With no discharge line, lblSucGross is added to the Controls collection and
                ' every discharge result control, including the discharge heading, is hidden.
                Me.Controls.Add(lblSucGross)
                btnDisMinDecreaseSize.Visible = False
                btnDisMinIncreaseSize.Visible = False
                txtDisMinVelocityFullCapcityFpm.Visible = False
                txtDisMinSizeOD.Visible = False
                txtDisMinVelocityFpm.Visible = False
                lblDisMinSuggestedLine.Visible = False
                txtDisMinRiserFt.Visible = False
                txtDisMinCapcityTons.Visible = False
                txtDisMinPressureDropPsi.Visible = False
                txtDisTotalCapTons.Visible = False
                txtDisTotAddOil.Visible = False
                txtDisTotEquivFt.Visible = False
                txtDisTotSizeOD.Visible = False
                txtDisTotVelocityFpm.Visible = False
                txtDisTotPressureDropPsi.Visible = False
                txtDisTotLbsLine.Visible = False
                lblDisSuggestedLine.Visible = False
                btnDisTotDecreaseSize.Visible = False
                btnDisTotIncreaseSize.Visible = False
                txtDisTotGrossCapcityLoss.Visible = False
                lblDischargeLine.Visible = False
                lblDisSuggestedLine.Visible = False
            End If
            ' The reduced-capacity pass needs a hot-gas line of at least 1 ft. A length of 0.5
            ' skips it and shrinks the form, while 1 runs it. The pass repeats the whole sequence
            ' with sngHGBMin as the capacity and writes into the Hgb line objects, not Lline,
            ' Sline or Dline.
            If HgbLinTotFt >= 1 Then
                ' Clearing both flags again means the messages in this pass reflect only calls
                ' made from here on, not failures from the full-capacity pass.
                R22Calc.eflag = 0
                R22Sub.eflag = 0
                R22Sub.GETENTRO(sn6)
                R22PadLoc = R22Sub.Spad1
                ' Only the capacity argument changes, and sn4 through sn7 are the same inputs as
                ' before. For example, sn3 = 10 and sngHgbMult = 0.25 give sngHGBMin = 2.5, which
                ' is passed where the full pass used sn2.
                R22Calc.CALCLIQPD(sngHGBMin, sn4, sn5, sn6, sn7, R22PadLoc)
                If sn8 > 0 Then
                    ' HgbLline receives the same liquid-line lengths and fittings as Lline. Only
                    ' the R22Calc properties differ, because they now come from the
                    ' reduced-capacity calculation.
                    HgbLline.LiquidLine(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
                End If
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If

                ' No R22Calc values are copied into the form fields during this pass, so those
                ' fields keep the full-capacity figures taken earlier.
                R22Calc.CALCSUCPD(sngHGBMin, sn6, sn7)
                If sn17 > 0 Then
                    ' sngHGBMin is passed as both of the first two arguments, where the full pass
                    ' used sn2 and sn3.
                    HgbSline.SuctionLine(sngHGBMin, sngHGBMin, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If

                End If

                ' This nested If gives the same outcome as the ElseIf checks used elsewhere: the
                ' R22Calc message wins when both flags are set.
                R22Calc.CALCDISPD(sngHGBMin, sn6, sn7)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                Else
                    If R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' When sn26 is positive, HgbDline is first sized with the discharge-line lengths
                ' and fittings. The Else part does nothing.
                If sn26 > 0 Then
                    HgbDline.DischargeLine(sngHGBMin, sngHGBMin, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                Else

                End If
                ' HgbDline is called again whatever sn26 is, this time with the hot-gas line's own
                ' length, elbows, valves, riser and psi loss. It is the last call made on HgbDline
                ' in this pass.
                HgbDline.DischargeLine(sngHGBMin, sngHGBMin, HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
            Else
                ' With no reduced-capacity pass, the client area is set to 776 by 400. All four
                ' branches use this size for the same case.
                Me.ClientSize = New System.Drawing.Size(776, 400)
            End If
        ElseIf intRefrig = 1 Then
            ' The 407C branch runs the R-22 sequence using the B variant of every property and
            ' line method.
            RefrigerantType = "407C"
            R22Calc.eflag = 0
            R22Sub.eflag = 0
            ' This is the 407C counterpart of GETENTRO. It has to come before Spad1 is read
            ' into R22PadLocB.
            R22Sub.GETENTROB(sn6)
            R22PadLocB = R22Sub.Spad1
            R22Calc.CALCLIQPDB(sn2, sn4, sn5, sn6, sn7, R22PadLocB)
            ' Unlike the R-22 branch, the flags are checked here straight after the liquid
            ' property calculation, before LiquidLineB runs.
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            If sn8 > 0 Then
                Lline.LiquidLineB(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
            End If
            ' The flags are checked again after the liquid line. A flag that was already 1 at the
            ' previous check shows the same message a second time.
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If

            ' The suction properties are calculated before the liquid copies below are taken.
            ' Those copies therefore hold whatever R22Calc reports after CALCSUCPDB, whereas the
            ' R-22 branch copies them straight after the liquid calculation.
            R22Calc.CALCSUCPDB(sn2, sn6, sn7)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            R22CalcLVol = R22Calc.LVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcLDens = R22Calc.LDens
            R22CalcLVis = R22Calc.LVis
            R22CalcSatPsia = R22Calc.SatPsia
            ' SucPsia is copied together with the liquid values here, after CALCSUCPDB has set it.
            R22CalcSucPsia = R22Calc.SucPsia

            If sn17 > 0 Then
                ' SuctionLineB is handed the suction properties, plus HV and HL as R22Calc holds
                ' them before CALCDISPDB runs.
                Sline.SuctionLineB(sn2, sn3, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' As in the R-22 branch, this label is hidden again when a discharge line follows.
                ' Its final state depends on both sn17 and sn26.
                lblGrossCapLossBtuh.Visible = True
            Else
                ' With no suction line, all suction result controls are hidden, overriding the
                ' compressor-type visibility set near the top of the method.
                lblSucGross.Visible = False
                Me.Controls.Add(lblSucGross)
                btnSucMinDecreaseSize.Visible = False
                btnSucMinIncreaseSize.Visible = False
                lblverticaltotal.Visible = False
                txtPressureDropAtTotalCapacity.Visible = False
                txtVerticalVelocityAtTotalCapacity.Visible = False
                lblMinVelocityFpm.Visible = False
                lblMinPressureDropPsi.Visible = False
                Label4.Visible = False
                txtSucVertLbsLine.Visible = False
                txtSucMinVelocityFullCapcityFpm.Visible = False
                txtSucMinSizeOD.Visible = False
                txtSucMinVelocityFpm.Visible = False
                txtSucMinRiserFt.Visible = False
                txtSucMinCapcityTons.Visible = False
                txtSucMinPressureDropPsi.Visible = False
                lblverticalReduced.Visible = False
                txtSucTotalCapTons.Visible = False
                txtSucTotAddOil.Visible = False
                txtSucTotEquivFt.Visible = False
                txtSucTotSizeOD.Visible = False
                txtSucTotVelocityFpm.Visible = False
                txtSucTotPressureDropPsi.Visible = False
                txtSucReducedPressureDropPsi.Visible = False
                txtSucReducedVelocityFpm.Visible = False
                txtSucTotLbsLine.Visible = False
                btnDoubleSuctionRiser.Visible = False
                btnSucTotDecreaseSize.Visible = False
                btnSucTotIncreaseSize.Visible = False
                txtSucTotGrossCapcityLoss.Visible = False
            End If
            ' Discharge properties are always calculated in this branch, and the flags are checked
            ' before the values are copied.
            R22Calc.CALCDISPDB(sn2, sn6, sn7)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            ' These copies overwrite R22CalcLbMin once more. After this branch it holds the figure
            ' read after CALCDISPDB.
            R22CalcDVol = R22Calc.DVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcDDens = R22Calc.DDens
            R22CalcDVis = R22Calc.DVis
            R22CalcHV = R22Calc.HV
            R22CalcHL = R22Calc.HL
            R22CalcDisPsia = R22Calc.DisPsia

            ' DischargeLineB runs only for a positive sn26, using the properties just copied
            ' above.
            If sn26 > 0 Then
                Dline.DischargeLineB(sn2, sn3, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' In this branch only lblGrossCapLossBtuh is hidden when a discharge line exists;
                ' the add-oil controls are left as they are.
                lblGrossCapLossBtuh.Visible = False
            Else
                ' With no discharge line, lblSucGross is added to the Controls collection and
                ' every discharge result control and heading is hidden.
                Me.Controls.Add(lblSucGross)
                btnDisMinDecreaseSize.Visible = False
                btnDisMinIncreaseSize.Visible = False
                txtDisMinVelocityFullCapcityFpm.Visible = False
                txtDisMinSizeOD.Visible = False
                txtDisMinVelocityFpm.Visible = False
                lblDisMinSuggestedLine.Visible = False
                txtDisMinRiserFt.Visible = False
                txtDisMinCapcityTons.Visible = False
                txtDisMinPressureDropPsi.Visible = False
                txtDisTotalCapTons.Visible = False
                txtDisTotAddOil.Visible = False
                txtDisTotEquivFt.Visible = False
                txtDisTotSizeOD.Visible = False
                txtDisTotVelocityFpm.Visible = False
                txtDisTotPressureDropPsi.Visible = False
                txtDisTotLbsLine.Visible = False
                lblDisSuggestedLine.Visible = False
                btnDisTotDecreaseSize.Visible = False
                btnDisTotIncreaseSize.Visible = False
                txtDisTotGrossCapcityLoss.Visible = False
                lblDischargeLine.Visible = False
                lblDisSuggestedLine.Visible = False
            End If
            ' Same 1 ft threshold as the R-22 path. The reduced-load pass fills the Hgb objects,
            ' so the full-capacity results stay in Lline, Sline and Dline.
            If HgbLinTotFt >= 1 Then
                ' As in the R-22 branch, the pad value for this pass comes from a fresh GETENTROB
                ' call, not from the one made for the full-capacity pass.
                R22Calc.eflag = 0
                R22Sub.eflag = 0
                R22Sub.GETENTROB(sn6)
                R22PadLocB = R22Sub.Spad1
                R22Calc.CALCLIQPDB(sngHGBMin, sn4, sn5, sn6, sn7, R22PadLocB)
                ' HgbLline gets the same liquid lengths and fittings as Lline, but with properties
                ' calculated at sngHGBMin.
                If sn8 > 0 Then
                    HgbLline.LiquidLineB(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
                End If
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' The suction properties for the reduced pass are calculated even when sn17 is 0
                ' or less; only the line sizing is skipped.
                R22Calc.CALCSUCPDB(sngHGBMin, sn6, sn7)
                If sn17 > 0 Then
                    HgbSline.SuctionLineB(sngHGBMin, sngHGBMin, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' Same flag order as elsewhere: a set R22Calc flag hides the R22Sub message.
                R22Calc.CALCDISPDB(sngHGBMin, sn6, sn7)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                Else
                    If R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' HgbDline is sized with the discharge-line inputs only when sn26 is positive. The
                ' Else part does nothing.
                If sn26 > 0 Then
                    HgbDline.DischargeLineB(sngHGBMin, sngHGBMin, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                Else

                End If
                ' This second DischargeLineB call on HgbDline always runs and uses the hot-gas
                ' line's own length and fittings with the reduced-capacity properties.
                HgbDline.DischargeLineB(sngHGBMin, sngHGBMin, HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
            Else
                ' Same fallback size as the other branches when the hot-gas line is shorter than 1
                ' ft.
                Me.ClientSize = New System.Drawing.Size(776, 400)
            End If
        ElseIf intRefrig = 2 Then
            ' The 134A branch runs the same sequence using the A variant of every property and
            ' line method.
            RefrigerantType = "134A"
            R22Calc.eflag = 0
            R22Sub.eflag = 0
            ' This is the 134A counterpart of GETENTRO. R22PadLocA is declared in this
            ' branch, so it exists only on this path.
            R22Sub.GETENTROA(sn6)
            Dim R22PadLocA As Single
            R22PadLocA = R22Sub.Spad1
            ' The pad value read just above is the last argument here, so GETENTROA must run
            ' first.
            R22Calc.CALCLIQPDA(sn2, sn4, sn5, sn6, sn7, R22PadLocA)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If

            ' LiquidLineA runs only for a positive sn8, after the flags have already been checked
            ' once following CALCLIQPDA.
            If sn8 > 0 Then
                Lline.LiquidLineA(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
            End If
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If

            ' The suction properties are calculated before the liquid copies below, so those
            ' copies reflect R22Calc after CALCSUCPDA.
            R22Calc.CALCSUCPDA(sn2, sn6, sn7)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            ' On this path only the five liquid values are copied; R22CalcSucPsia is not assigned.
            R22CalcLVol = R22Calc.LVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcLDens = R22Calc.LDens
            R22CalcLVis = R22Calc.LVis
            R22CalcSatPsia = R22Calc.SatPsia

            ' SuctionLineA uses R22Calc's suction properties and the current HV and HL, which
            ' CALCDISPDA has not yet changed.
            If sn17 > 0 Then
                Sline.SuctionLineA(sn2, sn3, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' This label is shown only until a discharge line is found below, which hides it
                ' again.
                lblGrossCapLossBtuh.Visible = True
            Else
                ' With no suction line, the suction outputs are hidden, overriding the
                ' compressor-type settings made above.
                lblSucGross.Visible = False
                Me.Controls.Add(lblSucGross)
                btnSucMinDecreaseSize.Visible = False
                btnSucMinIncreaseSize.Visible = False
                lblverticaltotal.Visible = False
                txtPressureDropAtTotalCapacity.Visible = False
                txtVerticalVelocityAtTotalCapacity.Visible = False
                lblMinVelocityFpm.Visible = False
                lblMinPressureDropPsi.Visible = False
                Label4.Visible = False
                txtSucVertLbsLine.Visible = False
                txtSucMinVelocityFullCapcityFpm.Visible = False
                txtSucMinSizeOD.Visible = False
                txtSucMinVelocityFpm.Visible = False
                txtSucMinRiserFt.Visible = False
                txtSucMinCapcityTons.Visible = False
                txtSucMinPressureDropPsi.Visible = False
                lblverticalReduced.Visible = False
                txtSucTotalCapTons.Visible = False
                txtSucTotAddOil.Visible = False
                txtSucTotEquivFt.Visible = False
                txtSucTotSizeOD.Visible = False
                txtSucTotVelocityFpm.Visible = False
                txtSucTotPressureDropPsi.Visible = False
                txtSucReducedVelocityFpm.Visible = False
                txtSucReducedPressureDropPsi.Visible = False
                txtSucTotLbsLine.Visible = False
                btnDoubleSuctionRiser.Visible = False
                btnSucTotDecreaseSize.Visible = False
                btnSucTotIncreaseSize.Visible = False
                txtSucTotGrossCapcityLoss.Visible = False
            End If
            ' The discharge calculation always runs, followed by a flag check before the copies.
            R22Calc.CALCDISPDA(sn2, sn6, sn7)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            ' R22CalcLbMin is overwritten here, so it ends up holding the value read after
            ' CALCDISPDA.
            R22CalcDVol = R22Calc.DVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcDDens = R22Calc.DDens
            R22CalcDVis = R22Calc.DVis
            R22CalcHV = R22Calc.HV
            R22CalcHL = R22Calc.HL
            R22CalcDisPsia = R22Calc.DisPsia

            ' The discharge line is sized only for a positive sn26, using the properties just
            ' copied.
            If sn26 > 0 Then
                Dline.DischargeLineA(sn2, sn3, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' Only lblGrossCapLossBtuh is hidden here; the add-oil controls keep their current
                ' visibility.
                lblGrossCapLossBtuh.Visible = False
            Else
                ' With no discharge line, every discharge result control is hidden and lblSucGross
                ' is added to the Controls collection.
                Me.Controls.Add(lblSucGross)
                btnDisMinDecreaseSize.Visible = False
                btnDisMinIncreaseSize.Visible = False
                txtDisMinVelocityFullCapcityFpm.Visible = False
                txtDisMinSizeOD.Visible = False
                txtDisMinVelocityFpm.Visible = False
                lblDisMinSuggestedLine.Visible = False
                txtDisMinRiserFt.Visible = False
                txtDisMinCapcityTons.Visible = False
                txtDisMinPressureDropPsi.Visible = False
                txtDisTotalCapTons.Visible = False
                txtDisTotAddOil.Visible = False
                txtDisTotEquivFt.Visible = False
                txtDisTotSizeOD.Visible = False
                txtDisTotVelocityFpm.Visible = False
                txtDisTotPressureDropPsi.Visible = False
                txtDisTotLbsLine.Visible = False
                lblDisSuggestedLine.Visible = False
                btnDisTotDecreaseSize.Visible = False
                btnDisTotIncreaseSize.Visible = False
                txtDisTotGrossCapcityLoss.Visible = False
                lblDischargeLine.Visible = False
                lblDisSuggestedLine.Visible = False
            End If
            ' Same 1 ft threshold. The 134A reduced-load pass also fills the Hgb objects.
            If HgbLinTotFt >= 1 Then
                ' Both flags are cleared and GETENTROA is called again, so the reduced pass starts
                ' with a fresh pad value.
                R22Calc.eflag = 0
                R22Sub.eflag = 0
                R22Sub.GETENTROA(sn6)
                R22PadLocA = R22Sub.Spad1
                ' sngHGBMin replaces sn2 as the capacity. For example, sn3 = 8 and sngHgbMult =
                ' 0.5 give 4.
                R22Calc.CALCLIQPDA(sngHGBMin, sn4, sn5, sn6, sn7, R22PadLocA)
                If sn8 > 0 Then
                    HgbLline.LiquidLineA(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
                End If
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' The reduced-capacity suction properties are calculated whether or not a suction
                ' line exists.
                R22Calc.CALCSUCPDA(sngHGBMin, sn6, sn7)
                If sn17 > 0 Then
                    HgbSline.SuctionLineA(sngHGBMin, sngHGBMin, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' The flags are checked once more after the discharge properties. A set R22Calc
                ' flag hides the R22Sub message.
                R22Calc.CALCDISPDA(sngHGBMin, sn6, sn7)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                Else
                    If R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' HgbDline is first sized with the discharge-line lengths and fittings when sn26
                ' is positive.
                If sn26 > 0 Then
                    HgbDline.DischargeLineA(sngHGBMin, sngHGBMin, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                Else

                End If
                ' HgbDline is then always sized again with the hot-gas line's own inputs, making
                ' this the last call on it in this pass.
                HgbDline.DischargeLineA(sngHGBMin, sngHGBMin, HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
            Else
                ' With a hot-gas line shorter than 1 ft, the form is set to the same 776 by 400
                ' client size.
                Me.ClientSize = New System.Drawing.Size(776, 400)
            End If
        ElseIf intRefrig = 3 Then
            ' The R410A branch runs the same sequence using the C variant of every property and
            ' line method.
            RefrigerantType = "R410A"
            R22Calc.eflag = 0
            R22Sub.eflag = 0
            ' This is the R410A counterpart of GETENTRO. R22PadLocC is declared in this
            ' branch, so it exists only on this path.
            R22Sub.GETENTROC(sn6)
            Dim R22PadLocC As Single
            R22PadLocC = R22Sub.Spad1
            ' The pad value read from Spad1 just above is passed last, so GETENTROC must come
            ' first.
            R22Calc.CALCLIQPDC(sn2, sn4, sn5, sn6, sn7, R22PadLocC)
            ' In this branch, as in the R-22 one, the line sizing runs before the first flag check
            ' after the liquid calculation.
            If sn8 > 0 Then
                Lline.LiquidLineC(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
            End If
            ' In the R410A path, a flag raised by CALCSUCPDC is first reported at a later
            ' check, since no check follows that call directly.
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            R22Calc.CALCSUCPDC(sn2, sn6, sn7)
            ' The liquid copies are taken after CALCSUCPDC has run, as in the 407C and 134A
            ' branches. R22CalcSucPsia is not assigned on this path.
            R22CalcLVol = R22Calc.LVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcLDens = R22Calc.LDens
            R22CalcLVis = R22Calc.LVis
            R22CalcSatPsia = R22Calc.SatPsia
            ' When sn17 is 0 or less, this block and its check are skipped, so a flag from
            ' CALCSUCPDC shows first at the check after CALCDISPDC.
            If sn17 > 0 Then
                Sline.SuctionLineC(sn2, sn3, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' The label stays visible only if the discharge branch below finds no discharge
                ' line.
                lblGrossCapLossBtuh.Visible = True
            Else
                ' With no suction line, all suction result controls are hidden, overriding the
                ' compressor-type visibility set at the top.
                lblSucGross.Visible = False
                Me.Controls.Add(lblSucGross)
                btnSucMinDecreaseSize.Visible = False
                btnSucMinIncreaseSize.Visible = False
                lblverticaltotal.Visible = False
                txtPressureDropAtTotalCapacity.Visible = False
                txtVerticalVelocityAtTotalCapacity.Visible = False
                lblMinVelocityFpm.Visible = False
                lblMinPressureDropPsi.Visible = False
                Label4.Visible = False
                txtSucVertLbsLine.Visible = False
                txtSucMinVelocityFullCapcityFpm.Visible = False
                txtSucMinSizeOD.Visible = False
                txtSucMinVelocityFpm.Visible = False
                txtSucMinRiserFt.Visible = False
                txtSucMinCapcityTons.Visible = False
                txtSucMinPressureDropPsi.Visible = False
                lblverticalReduced.Visible = False
                txtSucTotalCapTons.Visible = False
                txtSucTotAddOil.Visible = False
                txtSucTotEquivFt.Visible = False
                txtSucTotSizeOD.Visible = False
                txtSucTotVelocityFpm.Visible = False
                txtSucTotPressureDropPsi.Visible = False
                txtSucReducedVelocityFpm.Visible = False
                txtSucReducedPressureDropPsi.Visible = False
                txtSucTotLbsLine.Visible = False
                btnDoubleSuctionRiser.Visible = False
                btnSucTotDecreaseSize.Visible = False
                btnSucTotIncreaseSize.Visible = False
                txtSucTotGrossCapcityLoss.Visible = False
            End If
            ' The discharge properties are always calculated, and the flags are checked before the
            ' copies are taken.
            R22Calc.CALCDISPDC(sn2, sn6, sn7)
            If R22Calc.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
            ElseIf R22Sub.eflag = 1 Then
                MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
            End If
            ' R22CalcLbMin is overwritten again, so after this branch it holds the value from
            ' after CALCDISPDC.
            R22CalcDVol = R22Calc.DVol
            R22CalcLbMin = R22Calc.LbMin
            R22CalcDDens = R22Calc.DDens
            R22CalcDVis = R22Calc.DVis
            R22CalcHV = R22Calc.HV
            R22CalcHL = R22Calc.HL
            R22CalcDisPsia = R22Calc.DisPsia
            ' DischargeLineC runs only for a positive sn26, using the values just copied.
            If sn26 > 0 Then
                Dline.DischargeLineC(sn2, sn3, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' Only lblGrossCapLossBtuh is hidden here when a discharge line exists.
                lblGrossCapLossBtuh.Visible = False
            Else
                ' With no discharge line, lblSucGross is added to the Controls collection and all
                ' discharge outputs and headings are hidden.
                Me.Controls.Add(lblSucGross)
                btnDisMinDecreaseSize.Visible = False
                btnDisMinIncreaseSize.Visible = False
                txtDisMinVelocityFullCapcityFpm.Visible = False
                txtDisMinSizeOD.Visible = False
                txtDisMinVelocityFpm.Visible = False
                lblDisMinSuggestedLine.Visible = False
                txtDisMinRiserFt.Visible = False
                txtDisMinCapcityTons.Visible = False
                txtDisMinPressureDropPsi.Visible = False
                txtDisTotalCapTons.Visible = False
                txtDisTotAddOil.Visible = False
                txtDisTotEquivFt.Visible = False
                txtDisTotSizeOD.Visible = False
                txtDisTotVelocityFpm.Visible = False
                txtDisTotPressureDropPsi.Visible = False
                txtDisTotLbsLine.Visible = False
                lblDisSuggestedLine.Visible = False
                btnDisTotDecreaseSize.Visible = False
                btnDisTotIncreaseSize.Visible = False
                txtDisTotGrossCapcityLoss.Visible = False
                lblDischargeLine.Visible = False
                lblDisSuggestedLine.Visible = False
            End If
            ' Same 1 ft threshold. The R410A reduced-load pass also fills the Hgb objects.
            If HgbLinTotFt >= 1 Then
                ' The flags are cleared and GETENTROC is called again, so the reduced pass uses
                ' its own pad value.
                R22Calc.eflag = 0
                R22Sub.eflag = 0
                R22Sub.GETENTROC(sn6)
                R22PadLocC = R22Sub.Spad1
                ' The capacity argument is sngHGBMin; the other liquid inputs are unchanged from
                ' the full pass.
                R22Calc.CALCLIQPDC(sngHGBMin, sn4, sn5, sn6, sn7, R22PadLocC)
                If sn8 > 0 Then
                    HgbLline.LiquidLineC(sn4, sn8, sn9, sn10, sn11, sn12, sn13, sn14, sn16, R22Calc.LVol, R22Calc.LbMin, R22Calc.LDens, R22Calc.LVis, R22Calc.SatPsia)
                End If
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
                ' The reduced-capacity suction properties are calculated even when there is no
                ' suction line to size.
                R22Calc.CALCSUCPDC(sngHGBMin, sn6, sn7)
                If sn17 > 0 Then
                    HgbSline.SuctionLineC(sngHGBMin, sngHGBMin, sn17, sn18, sn19, sn20, sn21, sn22, sn23, sn25, R22Calc.SVol, R22Calc.LbMin, R22Calc.SDens, R22Calc.SVis, R22Calc.SucPsia, R22Calc.HV, R22Calc.HL)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' The flags are checked again after the reduced-capacity discharge properties,
                ' with the R22Calc message taking priority.
                R22Calc.CALCDISPDC(sngHGBMin, sn6, sn7)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                Else
                    If R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                End If
                ' HgbDline is sized with the discharge-line inputs only for a positive sn26. The
                ' Else part does nothing.
                If sn26 > 0 Then
                    HgbDline.DischargeLineC(sngHGBMin, sngHGBMin, sn26, sn27, sn28, sn29, sn30, sn31, sn32, sn34, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                    If R22Calc.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                    ElseIf R22Sub.eflag = 1 Then
                        MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                    End If
                Else

                End If
                ' HgbDline is always sized a final time with the hot-gas line's own length,
                ' fittings, riser and psi loss.
                HgbDline.DischargeLineC(sngHGBMin, sngHGBMin, HgbLinTotFt, HgbLinElb90LongDeg, HgbLinElb90ShortDeg, HgbLinElb45Deg, HgbLinValveChkEa, HgbLinValveSolGlobEa, HgbLinNetVertRiserFt, HgbLinPsiLoss, R22Calc.DVol, R22Calc.LbMin, R22Calc.DDens, R22Calc.DVis, R22Calc.HV, R22Calc.HL, R22Calc.DisPsia)
                If R22Calc.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Calc)", MsgBoxStyle.Exclamation)
                ElseIf R22Sub.eflag = 1 Then
                    MsgBox("The program has encountered a calculation that it cannot perform. Please check all data and re-enter. (R22Sub)", MsgBoxStyle.Exclamation)
                End If
            Else
                ' With a hot-gas line shorter than 1 ft, the form gets the same fallback client
                ' size.
                Me.ClientSize = New System.Drawing.Size(776, 400)
            End If
        End If

        ' ShowLineSize runs after whichever branch ran. It also runs when intRefrig is outside 0
        ' to 3, in which case no calculation above has run. It receives sngHGBMin and HgbLinTotFt
        ' along with the raw inputs, so it sees the same reduced capacity as the pass above.
        ShowLineSize(sn2, sn3, sn5, sn8, sn13, sn14, sn17, sn23, sn26, sn32, sngHGBMin, HgbLinTotFt, HgbLinNetVertRiserFt, chkHP, chkUnderground, intRefrig)
        ' The condition is the constant True, so this block runs on every call.
        If (True) Then
            lblTotalAdditionalLineLength.Visible = True
            lblTAROz.Visible = True
            lblTotalSystemCharge.Visible = True
            lblTSCOz.Visible = True
            Dim sngTotalAdditionalRefg As Single

            ' TotalLinesetLbs starts at 0. An empty box is skipped and a positive value is taken,
            ' with the discharge value replacing the suction value when both are positive. For
            ' example, suction 3.2 with discharge 1.5 gives 1.5, suction 3.2 with an empty
            ' discharge box gives 3.2, and both empty gives 0.
            Dim TotalLinesetLbs As Single
            ' Empty text is tested first because Convert.ToSingle cannot convert an empty string.
            ' Any non-empty text in these boxes must therefore be numeric.
            If (txtSucTotLbsLine.Text = "") Then
            ElseIf Convert.ToSingle(txtSucTotLbsLine.Text) > 0 Then
                TotalLinesetLbs = Convert.ToSingle(txtSucTotLbsLine.Text)
            End If
            If (txtDisTotLbsLine.Text = "") Then
            ElseIf Convert.ToSingle(txtDisTotLbsLine.Text) > 0 Then
                TotalLinesetLbs = Convert.ToSingle(txtDisTotLbsLine.Text)
            End If

            ' The liquid-line box is converted without an empty check, so it must hold numeric
            ' text by this point. The last three arguments come from the fields stored at the top
            ' of the method, not from the parameters.
            sngTotalAdditionalRefg = TotalAdditionalRefg(Convert.ToSingle(txtliqRefrigerantLineIbs.Text), TotalLinesetLbs, sngSn8, sngIncludedLineLengthFt, sngCoilAddedOz)
            ' A negative result is shown as 0. For example, -2.4 becomes 0, while 3.1 stays 3.1.
            If (sngTotalAdditionalRefg < 0) Then
                sngTotalAdditionalRefg = 0
            End If
            ' The clamped value is shown with Single's default ToString formatting.
            lblTALLDisplay.Text = sngTotalAdditionalRefg.ToString
            ' The clamped total plus the factory charge in ounces, computed at the top, goes to
            ' RpFunc.RNDNBR with 2 as its second argument. For example, 3.1 plus 84 passes 87.1.
            lblTSCDisplay.Text = RpFunc.RNDNBR(sngTotalAdditionalRefg + sngFactoryChargeIbsOz, 2)
        End If
    End Sub
End Class
