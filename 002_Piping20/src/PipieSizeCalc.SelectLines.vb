' Picks refrigerant line sizes for the liquid, suction and discharge lines by scanning rows of the
' tables Lline.LIQAR, Sline.SUCAR and Dline.DISAR against pressure drop and velocity limits, then
' writes the chosen row's values into the form's text boxes and shows or hides the related labels
' and buttons. Each Select routine stores its chosen row indexes in form fields (LLSel/LLPointer,
' SLTPointer/SLMPointer, DLTPointer/DLMPointer) and resets eflag. The suction and discharge
' routines then use those rows' outside diameters with the shared fields Ft, Per, Oil78 and Oil118
' to work out added oil. Fraction turns a diameter into the text shown, and when that text is
' "5/16" the matching increase-size routine runs. The tables must already hold values for the
' tonnage being sized before any Select routine is called.
Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

    'Function for calculating total additional refrigerant for long Liquid line
    Function TotalAdditionalRefg(ByVal LiqLineRefrigIbs As Single, ByVal LineRefrigIbs As Single, ByVal sn8 As Single, ByVal IncludedLineLengthFt As Single, ByVal CoilAddedOz As Single)
    ' Spreads the line charge evenly over the sn8 feet, charges only the feet beyond
    ' IncludedLineLengthFt, then adds the coil ounces. For example, 2 lb + 1 lb = 48 oz over 60 ft
    ' gives 0.8 oz/ft, and (60 - 15) * 0.8 + 4 = 40 oz. sn8 must not be zero, or the Single
    ' division gives Infinity or NaN.
    With Me
        Dim AdditionalRefgOzFt As Single
        Dim AdjustedLengthFt As Single
        Dim AdditionalRefgOz As Single
        Dim AdditionalRefgOzRounded As Single

        AdditionalRefgOzFt = (LiqLineRefrigIbs + LineRefrigIbs) * 16 / sn8
        ' If sn8 is shorter than the included length, this goes negative and the result falls
        ' below CoilAddedOz.
        AdjustedLengthFt = sn8 - IncludedLineLengthFt
        AdditionalRefgOz = AdjustedLengthFt * AdditionalRefgOzFt + CoilAddedOz
        AdditionalRefgOzRounded = .RpFunc.RNDNBR(AdditionalRefgOz)
        Return AdditionalRefgOzRounded
    End With
    End Function

    ''' <summary>
    ''' Finds the smallest liquid line table row, starting at row 3, that meets both the pressure
    ''' drop and velocity limits. It caps the search with a row ceiling taken from the tonnage sn2,
    ''' fills the liquid text boxes, and raises warning 99 if the total drop shown exceeds the
    ''' limit.
    ''' </summary>
    Public Sub SelectLLine(ByVal sn2 As Single, ByVal sn5 As Single, ByVal intRefrig As Integer)
    With Me
        LLSel = 0
        Dim PressureDropLimit As Double
        Dim VelocityLimit As Double
        ' The search always starts at row 3, so rows 0 to 2 are never picked.
        Dim X As Byte = 3
        Dim LLMax As Integer

        ' Thresholds are checked from largest to smallest and each later match overwrites the
        ' earlier one. For example, sn2 = 10 passes the 25, 20 and 12.5 tests and fails the 7.5
        ' test, so LLMax = 6. Anything above 20 gives 8, and 2 or less gives 3.
        If sn2 > 25 Then
            LLMax = 8
        End If

        If sn2 <= 25 Then
            LLMax = 8
        End If

        If sn2 <= 20 Then
            LLMax = 7
        End If

        If sn2 <= 12.5 Then
            LLMax = 6
        End If

        If sn2 <= 7.5 Then
            LLMax = 5
        End If

        If sn2 <= 5 Then
            LLMax = 4
        End If

        If sn2 <= 2 Then
            LLMax = 3
        End If

        ' Preset to the ceiling so that row LLMax is shown when no row passes. When LLMax is 3,
        ' row 3 is still tested once and is shown either way.
        .LLSel = LLMax
        .LLPointer = LLMax
LL400:
        ' eflag is cleared on every pass. This routine never sets it.
        eflag = 0
        ' intRefrig 0, 1 and 2 take the R22 limits here, and every other value takes the R410A
        ' limits.
        If intRefrig = 0 Or intRefrig = 1 Or intRefrig = 2 Then
            PressureDropLimit = PipingConstants.R22_Max_LiquidLine_DP
            VelocityLimit = PipingConstants.R22_Max_LiquidLine_Velocity
        Else
            PressureDropLimit = PipingConstants.R410A_Max_LiquidLine_DP
            VelocityLimit = PipingConstants.R410A_Max_LiquidLine_Velocity
        End If

        ' Column 3 plus column 4 is the total pressure drop, rounded to one decimal. Both this and
        ' the velocity in column 5 must be strictly below their limits.
        If .RpFunc.RNDNBR(.Lline.LIQAR(X, 3) + .Lline.LIQAR(X, 4), 1) < PressureDropLimit Then
            If .RpFunc.RNDNBR(.Lline.LIQAR(X, 5)) < VelocityLimit Then
                .LLSel = X
                .LLPointer = X
                GoTo LL475
            End If
        End If
LL450:
        X = X + 1
        ' Rows 3 up to LLMax - 1 are tested, and the first that meets both limits wins. A failed
        ' search shows row LLMax, the row LLSel was preset to.
        If X < LLMax Then GoTo LL400
        ' Reached only when the search runs out, so X takes the preset ceiling row.
        X = .LLSel
LL475:
        ' Columns of the selected row: 0 is the outside diameter, 2 the equivalent feet, 3 and 4
        ' the pipe and static drops, 5 the velocity, 6 the pounds of refrigerant and 7 the minimum
        ' subcooling.
        .txtLiqNominalTons.Text = Str(sn2)
        .txtLiqSizeOD.Text = .Fraction(.Lline.LIQAR(X, 0))
        .txtLiqEquivFt.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 2)))
        .txtLiqPipePressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 3), 1))
        .txtLiqStaticPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 4), 1))
        .txtLiqTotalPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 3) + .Lline.LIQAR(X, 4), 1))
        .txtLiqVelocityfpmocityfpm.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 5)))
        .txtliqRefrigerantLineIbs.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 6), 1))
        .txtLiqMinSubcoolingDegF.Text = Str(.RpFunc.RNDNBR(.Lline.LIQAR(X, 7)))
        .lblLiqsuggestedSize.Visible = True


        ' For this warning check only intRefrig 0 takes the R22 limit, and 1 and 2 take the R410A
        ' limit, unlike the search above.
        If intRefrig = 0 Then
            max_liq_pressure_drop = PipingConstants.R22_Max_LiquidLine_DP

        Else
            max_liq_pressure_drop = PipingConstants.R410A_Max_LiquidLine_DP
        End If
        ' Parses back the rounded total that was just displayed. When the limit matches the search
        ' limit, a passing row is already below it, so the warning mainly fires for the fallback
        ' ceiling row.
        If CDbl(.txtLiqTotalPressureDropPsi.Text) > max_liq_pressure_drop Then
            .SelectLiqMsg = 99
            .SelectLiquidWarning()
        End If

    End With

    End Sub

    ''' <summary>
    ''' Maps a diameter to its fraction text. Every listed size is a whole number of sixteenths,
    ''' which is exact in binary floating point, so the equality tests can match table values
    ''' exactly. Any other value falls through and returns Nothing.
    ''' </summary>
    Public Function Fraction(ByRef X) As String
        If X = 1 / 4 Then
            Return "1/4"
        ElseIf X = 5 / 16 Then
            Return "5/16"
        ElseIf X = 3 / 8 Then
            Return "3/8"
        ElseIf X = 1 / 2 Then
            Return "1/2"
        ElseIf X = 5 / 8 Then
            Return "5/8"
        ElseIf X = 3 / 4 Then
            Return "3/4"
        ElseIf X = 7 / 8 Then
            Return "7/8"
        ElseIf X = 1 + 1 / 8 Then
            Return "1 1/8"
        ElseIf X = 1 + 3 / 8 Then
            Return "1 3/8"
        ElseIf X = 1 + 5 / 8 Then
            Return "1 5/8"
        ElseIf X = 2 + 1 / 8 Then
            Return "2 1/8"
        ElseIf X = 2 + 5 / 8 Then
            Return "2 5/8"
        ElseIf X = 3 + 1 / 8 Then
            Return "3 1/8"
        ElseIf X = 3 + 5 / 8 Then
            Return "3 5/8"
        ElseIf X = 4 + 1 / 8 Then
            Return "4 1/8"

        ElseIf X = 5 + 1 / 8 Then
            Return "5 1/8"
        ElseIf X = 6 + 1 / 8 Then
            Return "6 1/8"
        End If
    End Function

    ''' <summary>
    ''' Sizes the horizontal suction line at total tonnage sn2 and, when sn23 is nonzero, a riser
    ''' row paired with it. It then fills the total and minimum suction fields and works out added
    ''' oil from sn17, Ft and Per.
    ''' </summary>
    Public Sub SelectSLine(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn23 As Single, ByVal intRefrig As Integer)
    With Me

        ' A zero sn23 means no riser, so the minimum-size buttons and the riser result fields are
        ' hidden. A nonzero sn23 shows only the increase button here.
        If sn23 = 0 Then
            .btnSucMinDecreaseSize.Visible = False
        End If


        If sn23 <> 0 Then
            .btnSucMinIncreaseSize.Visible = True
        End If
        If sn23 = 0 Then
            .btnSucMinIncreaseSize.Visible = False
            .lblverticaltotal.Visible = False
            .txtPressureDropAtTotalCapacity.Visible = False
            .txtVerticalVelocityAtTotalCapacity.Visible = False
            .lblMinVelocityFpm.Visible = False
            .lblMinPressureDropPsi.Visible = False
            .Label4.Visible = False
            .txtSucVertLbsLine.Visible = False

        End If
        ' When sn23 equals sn17 and the two tonnages differ, the total-size buttons are hidden and
        ' the gross label replaces the net one.
        If sn23 = sn17 And sn2 <> sn3 Then
            .btnSucTotDecreaseSize.Visible = False
            .btnSucTotIncreaseSize.Visible = False

            .lblNetSuc.Visible = False
            .lblSucGross.Visible = True
        End If
        Dim M As Integer
        Dim N As Integer
        Dim SLPointer As Integer
        Dim SRSize As Integer
        Dim SLMapPointer As Integer
        Dim Size As Short
        Dim SLMinSize As Short
        Dim ChargeDiff As Single
        Dim SucOilLineLength As Single
        Dim SRTotalOilCapacity As Single
        Dim SRMinOilCapacity As Single

        ' Clears both selections first, so stale row indexes are not left behind if no row
        ' qualifies.
        .SLTSel = 0
        .SLMSel = 0
        eflag = 0

sl150:
        'Determine size of horizontal line at total and multiple tonnage
        SLMapPointer = 0
        If intRefrig = 0 Then
            max_pressure_drop = PipingConstants.R22_Max_SuctionLine_DP
        Else
            max_pressure_drop = PipingConstants.R410A_Max_SuctionLine_DP
        End If

        '***************** BEGIN *********************************
        'AN INCLUDED VERTICAL LINE SIZE MUST BE CONSIDERED WHEN
        'DETERMINING TOTAL PRESSURE DROP ON HORIZONTAL LINE
        '*********************************************************

        'Determine horizontal line size for total tonnage with riser at total tonnage
        For N = 15 To 1 Step -1
            ' Rows 15 down to 1 are scanned; row 0 is never a candidate. Only rows whose column 8
            ' passes RNDNBR >= 1000 are considered.
            If .RpFunc.RNDNBR(.Sline.SUCAR(N, 8)) >= 1000 Then
                ' Because the scan runs downward, this keeps the highest qualifying row index as
                ' the fallback.
                If SLMapPointer = 0 Then
                    SLMapPointer = N
                End If
                If sn23 <> 0 Then
                    ' Tries every riser row M at or below N. The pair passes when the riser drop
                    ' in column 15 plus the horizontal drop in column 3 stays within the limit and
                    ' the riser's column 4 rounds below 3000. Later matches overwrite earlier
                    ' ones, so the result is the lowest N that has any passing M, together with
                    ' the lowest passing M for that N.
                    For M = N To 1 Step -1
                        If .Sline.SUCAR(M, 15) + .Sline.SUCAR(N, 3) <= max_pressure_drop And CDbl(Str(.RpFunc.RNDNBR(.Sline.SUCAR(M, 4), 1))) < 3000 Then
                            SLPointer = N
                            SRSize = M
                        End If
                    Next
                Else
                    ' Without a riser, the horizontal and vertical rows are the same: the lowest
                    ' qualifying row whose column 3 drop is within the limit.
                    If .Sline.SUCAR(N, 3) <= max_pressure_drop Then
                        SLPointer = N
                        SRSize = N
                    End If
                End If
            End If
        Next

sl225:
        'If system total tonnage line size not found go to large enough line to achieve
        'maximum allow capacity and then calculate or determine if included riser is large enough
        If SLPointer = 0 Then
            ' If even SLMapPointer is 0, no row passed the column 8 test and row 0 is what gets
            ' displayed.
            SLPointer = SLMapPointer
        End If
sl250:
        'RESET DEFAULT SIZING FOR TOTAL CAPACITY EVEN THOUGH IT MAY BE LARGER THAN REQUIRED
        If SRSize = 0 Then
            ' The riser falls back to the same row as the horizontal fallback, even though that
            ' row may be larger than needed.
            SRSize = SLMapPointer
        End If

        ' The T fields hold the horizontal row and the M fields the riser row. SLMinSize is the
        ' same riser row, narrowed to Short.
        .SLTPointer = SLPointer
        .SLTSel = .SLTPointer
        .SLMPointer = SRSize
        .SLMSel = .SLMPointer
        Size = .SLMPointer
        .SLMSel = Size
        SLMinSize = Size

        'DISPLAY CALCULATED LINE AT RECOMMENDED CAPACITY OF SYSTEM
        .txtSucVertLbsLine.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(.SLMPointer, 16), 1))

        'DISPLAY CALCULATED LINE AT MAXIMUM ALLOWED CAPACITY OF SYSTEM
        .txtSucTotalCapTons.Text = Str(sn2)
        .txtSucTotSizeOD.Text = .Fraction(.Sline.SUCAR(SLTPointer, 0))
        .txtSucTotEquivFt.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 2)))
        .txtSucTotPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 3), 1))
        .txtSucReducedPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 14), 1))
        .txtSucTotVelocityFpm.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 4), 1))
        .txtSucReducedVelocityFpm.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 8), 1))
        ' Starts as the horizontal row's velocity. It is replaced by the riser row's velocity when
        ' sn23 is nonzero.
        SuctionMinVelocity = .Sline.SUCAR(SLTPointer, 4)
        ' Rows picked by the scan already passed column 8 >= 1000 after RNDNBR, so this mainly
        ' catches the case where both pointers stayed 0.
        If .Sline.SUCAR(SLTPointer, 8) < 800 Then
            .SelectSucMsg = 22
            .SelectSuctionWarning()
        End If
        .txtSucTotLbsLine.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 5), 1))
        .lblSucSuggestedLine.Visible = True
        .lblAddOilToSystem.Visible = False
        .txtSucTotAddOil.Visible = False
        .lblAddoilToSystemOz.Visible = False
        .btnDoubleSuctionRiser.Visible = False
        ' A 5/16 result is stepped up one size through IncrSucTotSize.
        If .txtSucTotSizeOD.Text = "5/16" Then
            .IncrSucTotSize()
            .lblSucMinSuggestedSize.Visible = True
        End If

        ' Adds the riser drop and the horizontal drop, each rounded to one decimal, then scales
        ' the sum by refrig_btu_loss_const, the sngSn2 field and 12000 Btu/h per ton. Note that it
        ' uses sngSn2, not the sn2 argument.
        .txtSucTotGrossCapcityLoss.Text = Str(.RpFunc.RNDNBR((.RpFunc.RNDNBR(.Sline.SUCAR(SLMPointer, 15), 1) + .RpFunc.RNDNBR(.Sline.SUCAR(SLTPointer, 3), 1)) * refrig_btu_loss_const * sngSn2 * 12000, 2))
        ' This is the same pair sum that the search held to max_pressure_drop.
        .txtTotalPDFullCapacity.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMPointer, 15) + .Sline.SUCAR(SLTPointer, 3), 1))
        ' With no riser, the minimum-size fields are hidden and the routine goes straight to the
        ' oil calculation.
        If sn23 = 0 Then GoTo sl878
        .txtVerticalVelocityAtTotalCapacity.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMPointer, 4), 1))
        .txtPressureDropAtTotalCapacity.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMPointer, 15), 1))
        .txtSucMinCapcityTons.Text = Str(sn3)
        .txtSucMinSizeOD.Text = .Fraction(.Sline.SUCAR(SLMinSize, 0))
        .txtSucMinRiserFt.Text = Str(sn23)
        .txtSucMinPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMinSize, 7), 1))
        .txtSucMinVelocityFpm.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMinSize, 8), 1))
        .txtTotalPDFullCapacity.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMPointer, 15) + .Sline.SUCAR(SLTPointer, 3), 1))
        ' A riser velocity above 3000 is shown as N/A, but its value is still stored in
        ' SuctionMinVelocity.
        If .Sline.SUCAR(SLMinSize, 4) > 3000 Then
            .txtSucMinVelocityFullCapcityFpm.Text = "N/A"
            SuctionMinVelocity = .Sline.SUCAR(SLMinSize, 4)
        Else
            .txtSucMinVelocityFullCapcityFpm.Text = Str(.RpFunc.RNDNBR(.Sline.SUCAR(SLMinSize, 4)))
            SuctionMinVelocity = .Sline.SUCAR(SLMinSize, 4)
        End If
        .lblSucMinSuggestedSize.Visible = True
        ' Skips the hiding block, so the riser fields stay visible.
        GoTo 28

sl878:
        .lblMinCapTons.Visible = False
        .lblMinVelAtFullCapFpm.Visible = False
        .lblMinSizeOd.Visible = False
        .lblNetSuc.Visible = False
        .lblMinRiserFt.Visible = False
        .lblMinPressureDropPsi.Visible = False
        .Label4.Visible = False
        .txtSucVertLbsLine.Visible = False
        .lblMinVelocityFpm.Visible = False
        .lblForSingleSuctionRiser.Visible = False
        .txtSucMinCapcityTons.Visible = False
        .txtSucMinSizeOD.Visible = False
        .txtSucMinRiserFt.Visible = False
        .txtSucMinPressureDropPsi.Visible = False
        .lblverticalReduced.Visible = False
        .txtSucMinVelocityFpm.Visible = False
        .txtSucMinVelocityFullCapcityFpm.Visible = False
        .lblSucMinSuggestedSize.Visible = False
        '******************************************************
28:
        'CALCULATE TOTAL ADD'L OIL REQUIRED FOR SPLIT SUCTION APPLICATION-
        'FOLLOWING CALCLULATION IS FOR A CONDENSER BELOW THE COMPRESSOR
28100:
        ' When the length is within Ft, no oil is added. The Per = 0 test also prevents every
        ' later division by Per from dividing by zero.
        If sn17 <= Ft Or Per = 0 Then
            .txtSucTotAddOil.Text = "0"
            GoTo 28152
        End If

        If sn23 = 0 Then
            ' With no riser, all the excess length is charged at the horizontal row's rate. For
            ' example, Info.sn17 = 100, Ft = 50, Per = 10 and Oil78 = 2 gives 5 * 2 = 10. This
            ' reads Info.sn17, not the sn17 argument.
            If .Sline.SUCAR(SLTPointer, 0) <= 7 / 8 Then
sl960:
                SucOil = ((Info.sn17 - Ft) / Per) * Oil78
                .txtSucTotAddOil.Text = Str(.RpFunc.RNDNBR(SucOil))
                GoTo 28152
            End If

            If .Sline.SUCAR(SLTPointer, 0) > 7 / 8 Then
sl1040:
                SucOil = ((Info.sn17 - Ft) / Per) * Oil118
                .txtSucTotAddOil.Text = Str(.RpFunc.RNDNBR(SucOil))
                GoTo 28152
            End If
            'FOLLOWING CALCULATIONS ARE FOR SPLIT SUCTION COMPRESSOR DISTANCE BELOW CONDENSING UNIT
        Else

            ' Compares the fields sngSn3 and Info.sn2, not the arguments. Equal tonnages mean no
            ' added oil.
            If sngSn3 <> Info.sn2 Then
                ChargeDiff = sn17 - Ft
            Else
                .txtSucTotAddOil.Text = "0"
                GoTo 28152
            End If

        End If

        ' An excess larger than Ft is split between horizontal and vertical sections below.
        ' Otherwise the whole excess is charged at the riser's rate.
        If ChargeDiff > Ft Then
            GoTo 28106
        End If
        ' Algebraically this is just ChargeDiff; the sngSn23 terms cancel.
        SucOilLineLength = sngSn23 + (ChargeDiff - sngSn23)
        'FOLLOWING CALCULATION OK FOR BOTH CONDENSING UNTI OR COMPRESSOR BELOW CASE
28105:

        ' The riser row's diameter chooses the rate: Oil78 up to 7/8, and Oil118 above it.
        If .Sline.SUCAR(SLMPointer, 0) <= 7 / 8 Then
            'DETERMINE ADDITIONAL OIL REQUIREMENT FOR RISER LINE
            SucOil = (SucOilLineLength / Per) * Oil78
            .txtSucTotAddOil.Text = Str(.RpFunc.RNDNBR(SucOil))
            GoTo 28152
        End If

        If .Sline.SUCAR(SLMPointer, 0) > 7 / 8 Then

            SucOil = (SucOilLineLength / Per) * Oil118

            .txtSucTotAddOil.Text = Str(.RpFunc.RNDNBR(SucOil))

            GoTo 28152
        End If
28106:

        'FOLLOWING CALC. FOR HORIZONTAL LINE ONLY-
        'AFTER FOLLOWING CALC. DEDUCT HORIZONTAL OIL CAPACITY FROM 'CHARGE DIFF' TO GET VERTICAL LINE CHARGE

        ChargeDiff = ChargeDiff - sngSn23
        ' Splits the excess into the sngSn23 riser feet and the remaining horizontal feet. For
        ' example, sn17 = 200 and Ft = 50 give an excess of 150; with sngSn23 = 30, 120 ft is
        ' horizontal and 30 ft vertical. With Per = 10, a horizontal row at or below 7/8 (Oil78 =
        ' 2) and a riser above 7/8 (Oil118 = 3), the oil is 24 + 9 = 33.
        SucOilLineLength = sngSn23

        ' The horizontal share is rated by the total row's diameter.
        If .Sline.SUCAR(SLTPointer, 0) <= 7 / 8 Then
            SRTotalOilCapacity = ChargeDiff / Per * Oil78
        Else
            If .Sline.SUCAR(SLTPointer, 0) > 7 / 8 Then
                SRTotalOilCapacity = ChargeDiff / Per * Oil118
            Else
            End If
        End If
28110:

        'FIND OIL AMMOUNT PER FT. FOR VERTICAL LINE
        If .Sline.SUCAR(SLMPointer, 0) <= 7 / 8 Then
            ' The vertical share is rated by the riser row's diameter, which may differ from the
            ' horizontal row's.
            SRMinOilCapacity = SucOilLineLength / Per * Oil78
        Else
            If .Sline.SUCAR(SLMPointer, 0) > 7 / 8 Then
                SRMinOilCapacity = SucOilLineLength / Per * Oil118
            Else
            End If
        End If
28135:

        'DETERMINE ADDITIONAL OIL REQUIREMENT FOR ALL VERTICAL LINES

        SucOil = SRTotalOilCapacity + SRMinOilCapacity
        ' The sum of both shares is rounded and shown as the total added oil.
        .txtSucTotAddOil.Text = Str(.RpFunc.RNDNBR(SucOil))
28152:
        Exit Sub
    End With
    End Sub
    ''' <summary>
    ''' Sizes the discharge line. It first picks the lowest table row whose velocity fits 1000 to
    ''' 3000 at total tonnage, then, when sn32 is nonzero and the tonnages differ, picks a riser row
    ''' matched by diameter. It fills the discharge fields and works out added oil from sn26.
    ''' </summary>
    Public Sub SelectDLine(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn32 As Single, ByVal intRefrig As Integer)
    With Me
        ' Both minimum-size buttons are shown only for a positive sn32.
        If sn32 > 0 Then
            .btnDisMinDecreaseSize.Visible = True
        End If

        If sn32 = 0 Then
            .btnDisMinDecreaseSize.Visible = False
        End If


        If sn32 > 0 Then
            .btnDisMinIncreaseSize.Visible = True
        End If
        If sn32 = 0 Then
            .btnDisMinIncreaseSize.Visible = False

        End If
        ' When sn32 equals sn26, the total-size buttons are hidden and the shared gross label is
        ' shown.
        If sn32 = sn26 Then
            .btnDisTotDecreaseSize.Visible = False
            .btnDisTotIncreaseSize.Visible = False

            .lblSucGross.Visible = True
        End If
        Dim DLTRiserSize As Short
        Dim HISize As Single
        Dim ChargeDiff As Single
        Dim SucOilLineLength As Single
        Dim SRTotalOilCapacity As Single
        Dim SRMinOilCapacity As Single

        DLTSel = 0
        DLMSel = 0
        Dim Size As Short = 0

        'DetermineI size needed for line at total tonnage
dl105:

        eflag = 0

        'DETERMINE SIZE NEEDED FOR LINE AT TOTAL TONNAGE

        If .RpFunc.RNDNBR(.Dline.DISAR(Size, 4)) >= 1000 And .RpFunc.RNDNBR(.Dline.DISAR(Size, 4)) <= 3000 Then
            .DLTSel = Size
            .DLTPointer = Size
        Else
            ' Rows 0 to 16 are tried in order. The first row whose column 4 velocity rounds to
            ' between 1000 and 3000, inclusive, wins.
            Size = Size + 1
            If Size < 17 Then GoTo dl105
            ' If no row qualifies, eflag is set to 1 and the routine leaves without filling any
            ' discharge field or working out oil.
            eflag = 1
            Exit Sub
        End If

        .txtDisTotalCapTons.Text = Str(sn2)
        .txtDisTotSizeOD.Text = .Fraction(.Dline.DISAR(Size, 0))
        .txtDisTotEquivFt.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(Size, 2)))
        .txtDisTotPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(Size, 3), 1))
        .txtDisTotVelocityFpm.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(Size, 4)))
        .txtDisTotLbsLine.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(Size, 5), 1))
        .lblDisSuggestedLine.Visible = True
        ' A 5/16 result is stepped up one size through IncrDisTotSize.
        If .txtDisTotSizeOD.Text = "5/16" Then
            .IncrDisTotSize()
            .lblDisMinSuggestedLine.Visible = True
        End If
        ' With no riser or equal tonnages, the riser uses the total row, and DLTRiserSize is never
        ' read on that path.
        If sn32 = 0 Or sn2 = sn3 Then
            DLMSel = Size
            DLMPointer = Size
        Else
            Size = 0
dl194:
            ' The scan looks for the first row that has the same diameter as the total row. Since
            ' the total row itself matches, a match is found at or before DLTSel.
            HISize = .Dline.DISAR(DLTSel, 0)
            'THE TWO VERTICAL LINE SIZES(ALL ARE DEFAULT SIZES)

            'MUST BE THE SAME TO COMPARE CONTINUE

            If .Dline.DISAR(Size, 0) = HISize Then

                'TEST TO SEE IF LARGER LINE IS REQUIRED TO MAINTAIN CORRECT VELOCITY
                If .RpFunc.RNDNBR(.Dline.DISAR(Size, 8)) >= 1000 And .RpFunc.RNDNBR(.Dline.DISAR(Size, 8)) <= 3000 Then

                    'DO NOT CHANGE HORIZONTAL LINE SIZE DEFAULT
                    DLMSel = Size
                    DLMPointer = Size
                    DLTRiserSize = Size
                    GoTo dl375
                Else
                    ' Only the first row with a matching diameter is judged. A column 8 velocity
                    ' below 1000 moves to the row one index lower; an in-range or above-3000
                    ' velocity keeps the row.
                    If .RpFunc.RNDNBR(.Dline.DISAR(Size, 8)) < 1000 Then

                        'GO TO NEXT LARGEST LINE
                        DLMSel = Size - 1
                        DLMPointer = Size - 1
                        DLTRiserSize = Size - 1
                        GoTo dl375
                    Else
                        If .RpFunc.RNDNBR(.Dline.DISAR(Size, 8)) > 3000 Then
                            DLMSel = Size
                            DLMPointer = Size
                            DLTRiserSize = Size
                            GoTo dl375
                        Else
                        End If
                    End If
                End If
            End If
            Size = Size + 1
            If Size < 17 Then GoTo dl194
            eflag = 1
            Exit Sub
        End If

        'IF TOTAL PIPIE CAPACITY PER VERTICAL RISER IS THE SAME AS MAXIMUM ALLOWED TONNAGE RISEER TONNAGE
        'SIZING CAN BE EXCLUDED AS THE SIZE IS ALREADY DETERMINED IN THE TOTAL TONNAGE CALC.
dl375:
        ' Either condition means the riser was not sized separately, so its fields are hidden.
        If sn2 = sn3 Then
            GoTo dl400
        End If
        If sn32 = 0 Then
            GoTo dl400

        End If

        'Display minimum capacity calculated line here
        .txtDisMinCapcityTons.Text = Str(sn3)

        .txtDisMinRiserFt.Text = Str(sn32)
        ' The riser row's column 7 drop and column 8 velocity are shown, and column 4 is its
        ' velocity at full capacity.
        .txtDisMinPressureDropPsi.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(DLTRiserSize, 7), 1))
        .txtDisMinVelocityFpm.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(DLTRiserSize, 8)))
        .txtDisMinVelocityFullCapcityFpm.Text = Str(.RpFunc.RNDNBR(.Dline.DISAR(DLTRiserSize, 4)))
        ' The full-capacity riser velocity is kept for other members of the form.
        DischargeMinVelocity = .Dline.DISAR(DLTRiserSize, 4)
        .lblDisMinSuggestedLine.Visible = True
        ' Skips the hiding block, so the minimum discharge fields stay visible.
        GoTo dl490
dl400:

        .lblDisMinSuggestedLine.Visible = False
dl485:
        ' The minimum-capacity labels are shared with the suction section, so hiding them here
        ' also hides the suction-side minimum labels.
        .lblMinCapTons.Visible = False
        .lblMinVelAtFullCapFpm.Visible = False
        .lblMinSizeOd.Visible = False
        .lblNetSuc.Visible = False
        .lblNetSuc.Visible = False
        .lblMinRiserFt.Visible = False
        .lblMinPressureDropPsi.Visible = False
        .Label4.Visible = False
        .txtSucVertLbsLine.Visible = False
        .lblMinVelocityFpm.Visible = False
        .lblForSingleSuctionRiser.Visible = False
        .txtDisMinCapcityTons.Visible = False
        .txtDisMinSizeOD.Visible = False
        .txtDisMinRiserFt.Visible = False
        .txtDisMinPressureDropPsi.Visible = False
        .txtDisMinVelocityFpm.Visible = False
        .txtDisMinVelocityFullCapcityFpm.Visible = False
        .lblDisMinSuggestedLine.Visible = False
        'CALCULATE TOTAL ADD'L OIL REQUIRED FOR SPLIT SUCTION APPLICATION-
        'FOLLOWING CALCULATION IS FOR A CONDENSER BELOW THE COMPRESSOR
dl490:

        ' When the length is within Ft, no oil is added. The Per = 0 test also keeps the divisions
        ' below from dividing by zero.
        If sn26 <= Ft Or Per = 0 Then
            .txtDisTotAddOil.Text = "0"
            GoTo dl495
        End If
        ' With equal tonnages, all the excess is charged at the total row's rate. The branch above
        ' 7/8 reads Form1.sn26 instead of the sn26 argument.
        If sn3 = sn2 Then
            If .Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then

                DisOil = ((sn26 - Ft) / Per) * Oil78

                .txtDisTotAddOil.Text = Str(.RpFunc.RNDNBR(DisOil))

                GoTo dl495

            End If
            If .Dline.DISAR(DLTPointer, 0) > 7 / 8 Then

                DisOil = ((Form1.sn26 - Ft) / Per) * Oil118
                .txtDisTotAddOil.Text = Str(.RpFunc.RNDNBR(DisOil))

                GoTo dl495

            End If

        Else
            If sn3 <> sn2 Then
                ' Here the excess comes from Form1.sn26, not the argument.
                ChargeDiff = Form1.sn26 - Ft

            Else
                .txtDisTotAddOil.Text = "0"
                GoTo dl495
            End If

        End If

        ' This path is decided by the tonnages, not by sn32. With sn32 = 0, DLMPointer equals
        ' DLTPointer, so the whole excess is charged at one rate, and the split path puts all of
        ' it on the horizontal share.
        If ChargeDiff > Ft Then
            GoTo dl408
        End If
        ' Algebraically this is just ChargeDiff; the sn32 terms cancel.
        SucOilLineLength = sn32 + (ChargeDiff - sn32)
        'FOLLOWING CALCULATION OK FOR BOTH CONDENSING UNTI OR COMPRESSOR BELOW CASE
dl505:
        ' The riser row's diameter chooses Oil78 up to 7/8, and Oil118 above it.
        If .Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then

            'DETERMINE ADDITIONAL OIL REQUIREMENT FOR RISER LINE
            DisOil = (SucOilLineLength / Per) * Oil78

            .txtDisTotAddOil.Text = Str(.RpFunc.RNDNBR(DisOil))

            GoTo dl495

        End If
        If .Dline.DISAR(DLMPointer, 0) > 7 / 8 Then

            'DETERMINE ADDITIONAL OIL REQUIREMENT FOR RISER LINE
            DisOil = (SucOilLineLength / Per) * Oil118

            .txtDisTotAddOil.Text = Str(.RpFunc.RNDNBR(DisOil))

            GoTo dl495

        End If
dl408:
        'FOLLOWING CALC. FOR HORIZONTAL LINE ONLY-
        'AFTER FOLLOWING CALC. DEDUCT HORIZONTAL OIL CAPACITY FROM 'CHARGE DIFF' TO GET VERTICAL LINE CHARGE

        ChargeDiff = ChargeDiff - sn32
        ' The riser gets sn32 feet and the horizontal section gets the rest of the excess, as in
        ' the suction split.
        SucOilLineLength = sn32

        If .Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            ' The horizontal share is rated by the total row's diameter.
            SRTotalOilCapacity = ChargeDiff / Per * Oil78
        Else
            If .Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
                SRTotalOilCapacity = ChargeDiff / Per * Oil118
            Else
            End If
        End If

        'FIND OIL AMOUNT PER FT. FOR VERTICAL LINE

        If .Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            ' The vertical share is rated by the riser row's diameter.
            SRMinOilCapacity = SucOilLineLength / Per * Oil78
        Else
            If .Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
                SRMinOilCapacity = SucOilLineLength / Per * Oil118

            Else
            End If
        End If

        'DETERMINE ADD'L OIL REQUIREMENT FOR ALL VERTICAL LINES
        DisOil = SRTotalOilCapacity + SRMinOilCapacity

        ' The sum of both shares is rounded and shown as the total added discharge oil.
        .txtDisTotAddOil.Text = Str(.RpFunc.RNDNBR(DisOil))


dl495:
        ' Every oil branch jumps here, so the routine ends after only one oil figure has been
        ' written.
        Exit Sub
    End With
    End Sub

End Class
