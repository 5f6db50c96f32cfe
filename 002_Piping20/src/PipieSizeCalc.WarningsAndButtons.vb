Option Strict Off
Option Explicit On

Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Shows the warning texts in PrintCalc's order: suction, strMessageWarning, liquid, discharge,
    ''' hot gas bypass, general.
    ''' </summary>
    Public Sub btnWarnings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarnings.Click
        ' The dialog is created anew on each click, so its text box starts empty and holds only
        ' the messages appended below.
        Dim frmWarnings As New PipeCalcWarnings
        ' Empty messages are skipped, so each warning set shows on its own line with no blank
        ' lines between, and the array order fixes the order on screen.
        For Each strText As String In New String() {strSuctionWarningMessage, strMessageWarning, strLiquidWarningMessage, strDischargeWarningMessage, strHotGasBypassWarningMessage, strGeneralWarningMessage}
            If strText <> "" Then frmWarnings.txtWarnings.AppendText(strText & vbCrLf)
        Next
        ' ShowDialog blocks the calculator until the warnings window closes.
        frmWarnings.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sizes each line that PassLineValues calculated, under the same guards, fills the hot gas
    ''' bypass section from HgbDline when that line is given, and shows what the designer hides.
    ''' </summary>
    Public Sub ShowLineSize(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn5 As Single, ByVal sn8 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn17 As Single, ByVal sn23 As Single, ByVal sn26 As Single, ByVal sn32 As Single, ByVal sngHGBMin As Single, ByVal HgbLinTotFt As Single, ByVal HgbLinNetVertRiserFt As Single, ByVal chkHP As Boolean, ByVal chkUnderground As Boolean, ByVal intRefrig As Integer)
        ' The liquid line is sized only when sn8 is positive; otherwise its charge box is set to
        ' zero rather than left over from an earlier run.
        If sn8 > 0 Then
            SelectLLine(sn2, sn5, intRefrig)
        Else
            ' The charge totals read this box after ShowLineSize.
            txtliqRefrigerantLineIbs.Text = "0"
        End If
        ' Shown first, so SelectSLine and SelectDLine can hide them again when there is no riser.
        If sn17 > 0 Then
            txtSucMinVelocityFullCapcityFpm.Visible = True
            lblMinVelAtFullCapFpm.Visible = True
            SelectSLine(sn2, sn3, sn17, sn23, intRefrig)
        End If
        If sn26 > 0 Then
            txtDisMinVelocityFullCapcityFpm.Visible = True
            SelectDLine(sn2, sn3, sn26, sn32, intRefrig)
        End If
        ' VB's And and Or evaluate both sides here. The menu shows only when sn2 and sn3 differ
        ' and a suction or discharge riser height (sn23 or sn32) is given, which is the case
        ' CalcRisers splits into two risers.
        mnuCalcRisers.Visible = sn2 <> sn3 And (sn23 > 0 Or sn32 > 0)
        btnAOR.Visible = True

        ' A bypass line under one foot of total length is not sized, and its section keeps
        ' whatever it held.
        If HgbLinTotFt >= 1 Then
            ' As SelectDLine: the first size whose velocity lies between 1000 and 3000 fpm.
            Dim Size As Short = 0
            ' Rows 0 to 16 are tried in order, using the RNDNBR-rounded velocity. If no row falls
            ' within the range, the loop stops at 16 and that row is shown. For example, row
            ' velocities of 3400 and 2900 pick row 1.
            Do Until Size = 16 Or (RpFunc.RNDNBR(HgbDline.DISAR(Size, 4)) >= 1000 And RpFunc.RNDNBR(HgbDline.DISAR(Size, 4)) <= 3000)
                Size = Size + 1
            Loop
            ' The bypass size buttons step the discharge pointers, which are free when no
            ' discharge line is sized.
            If sn26 <= 0 Then
                DLTSel = Size : DLTPointer = Size : DLMSel = Size : DLMPointer = Size
            End If
            ' Str puts a leading space before non-negative numbers, which the warning texts rely
            ' on when they join a box's text straight after a word.
            txtHgbTotalCapTons.Text = Str(sngHGBMin)
            txtHgbTotSizeOD.Text = Fraction(HgbDline.DISAR(Size, 0))
            txtHgbTotEquivFt.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 2)))
            txtHgbTotPressureDropPsi.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 3), 1))
            txtHgbTotVelocityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 4)))
            txtHgbTotLbsLine.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 5), 1))
            lblHgbSuggestedLine.Visible = True
            ' The minimum-capacity boxes are filled from the same row as the total only when the
            ' bypass line has a net vertical riser.
            If HgbLinNetVertRiserFt > 0 Then
                txtHgbMinCapcityTons.Text = Str(sngHGBMin)
                txtHgbMinSizeOD.Text = Fraction(HgbDline.DISAR(Size, 0))
                txtHgbMinRiserFt.Text = Str(HgbLinNetVertRiserFt)
                txtHgbMinPressureDropPsi.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 7), 1))
                txtHgbMinVelocityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 8)))
                ' Column 4 is the full-capacity velocity, the same value shown in the total
                ' section.
                txtHgbMinVelocityFullCapcityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(Size, 4)))
                lblHgbMinSuggestedLine.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only code 99 writes a message; any other SelectLiqMsg leaves strLiquidWarningMessage as it
    ''' was, and the size steps clear it beforehand.
    ''' </summary>
    Public Sub SelectLiquidWarning()
        If SelectLiqMsg = 99 Then
            ' The pressure drop text comes from Str in ShowLiqSize, so its leading space separates
            ' it from the word before; for example, 3.6 reads "of 3.6 psi".
            strLiquidWarningMessage = "Liquid line: the total pressure drop of" & txtLiqTotalPressureDropPsi.Text & " psi is over the " & max_liq_pressure_drop & " psi limit. Select a larger size."
        End If
    End Sub

    ''' <summary>
    ''' Adds the message for SelectSucMsg to strSuctionWarningMessage, after any earlier one;
    ''' strVelocity is the velocity that codes 3 and 4 flag.
    ''' </summary>
    Public Sub SelectSuctionWarning(Optional ByVal strVelocity As String = "")
        ' IncrSucTotSize sets these codes: 22 for a reduced-capacity velocity under 700 fpm, 23
        ' for a total drop over max_pressure_drop, 3 and 4 for a total velocity above 3000 or
        ' below 1000 fpm, and 8 for the gross loss test.
        Dim strText As String = ""
        If SelectSucMsg = 22 Then
            strText = "Suction line: the velocity is too low to return oil to the compressor. Select a smaller size."
        ElseIf SelectSucMsg = 23 Then
            strText = "Suction line: the total pressure drop of" & txtTotalPDFullCapacity.Text & " psi is over the " & max_pressure_drop & " psi limit. Select a larger size."
        ElseIf SelectSucMsg = 3 Or SelectSucMsg = 4 Then
            strText = VelocityWarning("Suction", SelectSucMsg = 3, strVelocity, 1000)
        ElseIf SelectSucMsg = 8 Then
            ' sngSn2 * 1200 is 10 percent of sngSn2 * 12000, the limit IncrSucTotSize tests, so
            ' for 5 tons the message prints 6000.
            strText = "Suction line: the gross capacity loss of" & txtSucTotGrossCapcityLoss.Text & " Btuh is over 10% of the capacity, " & sngSn2 * 1200 & " Btuh. Select a larger size."
        End If
        ' Messages accumulate one per line until a size step clears strSuctionWarningMessage, so
        ' one step can report code 22, code 23 and one of codes 3, 4 or 8 together.
        If strSuctionWarningMessage <> "" Then strSuctionWarningMessage = strSuctionWarningMessage & vbCrLf
        strSuctionWarningMessage = strSuctionWarningMessage & strText
    End Sub

    ''' <summary>
    ''' Sets strDischargeWarningMessage for SelectDisMsg: 5 over 3000 fpm, 6 under intMinimum.
    ''' </summary>
    Public Sub SelectDischargeWarning(ByVal strVelocity As String, Optional ByVal intMinimum As Integer = 1000)
        ' Any code other than 5 gives the under-minimum text, so SelectDisMsg must be set before
        ' this call.
        strDischargeWarningMessage = VelocityWarning("Discharge", SelectDisMsg = 5, strVelocity, intMinimum)
    End Sub

    ''' <summary>
    ''' Sets strHotGasBypassWarningMessage for SelectHgbMsg: 5 over 3000 fpm, 6 under intMinimum.
    ''' </summary>
    Public Sub SelectHgbWarning(ByVal strVelocity As String, Optional ByVal intMinimum As Integer = 1000)
        ' ShowHgbMinSize passes 900 for the low case, so the message states the same floor it
        ' tested.
        strHotGasBypassWarningMessage = VelocityWarning("Hot gas bypass", SelectHgbMsg = 5, strVelocity, intMinimum)
    End Sub

    ''' <summary>
    ''' The velocity warning of a line: over 3000 fpm when blnHigh, else under intMinimum.
    ''' </summary>
    Private Function VelocityWarning(ByVal strLine As String, ByVal blnHigh As Boolean, ByVal strVelocity As String, ByVal intMinimum As Integer) As String
        ' The 3000 fpm ceiling is fixed here, while the lower bound comes from the caller.
        If blnHigh Then
            Return strLine & " line: the velocity of" & strVelocity & " fpm is over the 3000 fpm limit. Select a larger size."
        End If
        Return strLine & " line: the velocity of" & strVelocity & " fpm is under the " & intMinimum & " fpm needed to carry oil. Select a smaller size."
    End Function

#Region " Liquid sizes "
    Sub IncrLiqSize()
        ' The warning is cleared first so that a stale warning never survives a step; ShowLiqSize
        ' writes it again if the new row is still over the limit.
        strLiquidWarningMessage = ""
        ' When LLSel is 0 the buttons do nothing beyond clearing the liquid warning.
        If LLSel = 0 Then Exit Sub
        SelectLiqMsg = 0
        LLPointer = LLPointer + 1
        ' Row 16 is the top. At that bound the pointer is pinned and nothing is redrawn, so the
        ' display stays unchanged and the warning cleared above stays empty.
        If LLPointer > 16 Then
            LLPointer = 16
        Else
            ShowLiqSize()
        End If
    End Sub

    Sub DecrLiqSize()
        strLiquidWarningMessage = ""
        If LLSel = 0 Then Exit Sub
        SelectLiqMsg = 0
        LLPointer = LLPointer - 1
        ' Row 1 is the smallest row reachable by stepping; at 0 the pointer goes back to 1 without
        ' a redraw.
        If LLPointer = 0 Then
            LLPointer = 1
        Else
            ShowLiqSize()
        End If
    End Sub

    ''' <summary>
    ''' Shows the liquid line row at LLPointer as SelectLLine shows its pick.
    ''' </summary>
    Sub ShowLiqSize()
        Dim X As Short = LLPointer
        txtLiqSizeOD.Text = Fraction(Lline.LIQAR(X, 0))
        txtLiqEquivFt.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 2)))
        txtLiqPipePressureDropPsi.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 3), 1))
        txtLiqStaticPressureDropPsi.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 4), 1))
        ' The total rounds the unrounded sum, so it can differ from the two parts shown: 1.04 and
        ' 1.04 each show as 1.0 but total 2.1.
        txtLiqTotalPressureDropPsi.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 3) + Lline.LIQAR(X, 4), 1))
        txtLiqVelocityfpmocityfpm.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 5)))
        txtliqRefrigerantLineIbs.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 6), 1))
        txtLiqMinSubcoolingDegF.Text = Str(RpFunc.RNDNBR(Lline.LIQAR(X, 7)))
        ' The label tells whether the row shown is the program's pick, LLSel, or one the user
        ' stepped to.
        If X <> LLSel Then
            lblLiqsuggestedSize.Text = "User Selection"
        Else
            lblLiqsuggestedSize.Text = "Program Selection"
        End If
        ' The limit test reads back the rounded text, so a drop that rounds down to the limit
        ' passes.
        If CDbl(txtLiqTotalPressureDropPsi.Text) > max_liq_pressure_drop Then
            SelectLiqMsg = 99
            SelectLiquidWarning()
        End If
    End Sub
#End Region

#Region " Increasing Suction total "
    Public Sub IncrSucTotSize()
        Dim SucOilT As Single
        Dim SucOilM As Single
        Dim CutOil As Single

        ' The warning is cleared before the guard, so every click starts the suction warning
        ' afresh, and each check below appends its own line.
        strSuctionWarningMessage = ""

        Dim PointerNew As Short
        If SLTSel = 0 Then Exit Sub
        SelectSucMsg = 0
        SLTPointer = SLTPointer + 1

        ' At row 16 the pointer is pinned and nothing below runs, so the oil and the minimum line
        ' are left untouched.
        If SLTPointer > 16 Then
            SLTPointer = 16
        Else

            PointerNew = SLTPointer
            txtSucTotSizeOD.Text = Fraction(Sline.SUCAR(PointerNew, 0))

            txtSucTotEquivFt.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 2), 0))
            txtSucTotPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 3), 1))
            txtSucTotVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 4), 1))
            txtSucTotLbsLine.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 5), 1))
            ' The gross loss is the minimum-riser drop (column 15 at SLMPointer) plus the total
            ' line drop (column 3 at SLTPointer), each rounded to 0.1. The sum is multiplied by
            ' refrig_btu_loss_const and the capacity in Btuh. For example, 1.2 + 2.3 psi on 5 tons
            ' gives 3.5 * refrig_btu_loss_const * 60000.
            txtSucTotGrossCapcityLoss.Text = Str$(RpFunc.RNDNBR((RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1) + RpFunc.RNDNBR(Sline.SUCAR(SLTPointer, 3), 1)) * refrig_btu_loss_const * sngSn2 * 12000, 2))

            txtSucReducedPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 14), 1))
            txtSucReducedVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 8), 1))
            ' A reduced-capacity velocity under 700 fpm is flagged for every row, the program's
            ' pick included.
            If Sline.SUCAR(PointerNew, 8) < 700 Then
                SelectSucMsg = 22
                SelectSuctionWarning()
            End If
            btnDoubleSuctionRiser.Visible = False
            ' The full-capacity drop uses the same two columns as the loss above, but rounds only
            ' the sum.
            txtTotalPDFullCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))
            If CDbl(txtTotalPDFullCapacity.Text) > max_pressure_drop Then
                SelectSucMsg = 23
                SelectSuctionWarning()
            End If

            If PointerNew <> SLTSel Then
                lblSucSuggestedLine.Text = "User Selection"
            ElseIf PointerNew = SLTSel Then
                lblSucSuggestedLine.Text = "Program Selection"
            End If

            ' Velocity and loss are checked only on user picks, and in an ElseIf chain, so the 10
            ' percent loss test runs only when the velocity is within 1000 to 3000 fpm. For 5 tons
            ' the loss limit is 5 * 12000 * 0.1 = 6000 Btuh.
            If PointerNew <> SLTSel Then
                If Val(txtSucTotVelocityFpm.Text) > 3000 Then
                    SelectSucMsg = 3
                    SelectSuctionWarning(txtSucTotVelocityFpm.Text)
                ElseIf Val(txtSucTotVelocityFpm.Text) < 1000 Then
                    SelectSucMsg = 4
                    SelectSuctionWarning(txtSucTotVelocityFpm.Text)
                ElseIf Val(txtSucTotGrossCapcityLoss.Text) > sngSn2 * 12000 * 0.1 Then
                    SelectSucMsg = 8
                    SelectSuctionWarning()
                End If
            End If

            ' No oil is added when sngSn17 does not exceed Ft, and a Per of 0 is caught here
            ' before Per is used as a divisor.
            If sngSn17 <= Ft Or Per = 0 Then
                txtSucTotAddOil.Text = "0"
            Else
                ' With equal capacities or no riser height, the whole length beyond Ft is charged
                ' at the total size, at Oil78 per Per feet up to 7/8 in OD and Oil118 above. For
                ' example, sngSn17 150, Ft 50 and Per 100 add one Oil78 measure.
                If sngSn3 = sngSn2 Or sngSn23 = 0 Then
                    If Sline.SUCAR(SLTPointer, 0) <= 0.875 Then
                        CutOil = sngSn17 - Ft
                        SucOil = CutOil / Per * Oil78
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    ElseIf Sline.SUCAR(SLTPointer, 0) > 0.875 Then
                        CutOil = sngSn17 - Ft
                        SucOil = CutOil / Per * Oil118
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    End If
                Else
                    Dim CutOilNew As Single
                    If sngSn3 <> sngSn2 Then
                        CutOilNew = sngSn17 - Ft
                    Else
                        txtSucTotAddOil.Text = "0"
                        Exit Sub
                    End If

                    Dim Cut As Single
                    ' When the excess is no longer than Ft, all of it is charged at the minimum
                    ' riser size, SLMPointer.
                    If CutOilNew <= Ft Then
                        Cut = sngSn23 + (CutOilNew - Info.sn23)
                        If Sline.SUCAR(SLMPointer, 0) <= 0.875 Then
                            SucOil = Cut / Per * Oil78
                            txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        ElseIf Sline.SUCAR(SLMPointer, 0) > 0.875 Then
                            SucOil = Cut / Per * Oil118
                            txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        End If
                    Else
                        ' Otherwise the excess is split: Info.sn23 feet are charged at the minimum
                        ' riser size and the rest at the total size, each at its own oil rate, and
                        ' the two are summed.
                        CutOilNew = CutOilNew - Info.sn23

                        Cut = Info.sn23

                        If Sline.SUCAR(SLTPointer, 0) <= 0.875 Then
                            SucOilT = CutOilNew / Per * Oil78
                        ElseIf Sline.SUCAR(SLTPointer, 0) > 0.875 Then
                            SucOilT = CutOilNew / Per * Oil118
                        End If

                        If Sline.SUCAR(SLMPointer, 0) <= 0.875 Then
                            SucOilM = Cut / Per * Oil78
                        ElseIf Sline.SUCAR(SLMPointer, 0) > 0.875 Then
                            SucOilM = Cut / Per * Oil118
                        End If
                        SucOil = SucOilT + SucOilM
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    End If

                End If

                ' The minimum line is stepped along only when a riser height is given and the
                ' capacities are equal, and only on this path past the oil test.
                If sngSn23 = 0 Then
                    Exit Sub
                End If

                If sngSn2 = sngSn3 Then
                    IncrSucMinSize()
                End If
            End If

        End If
    End Sub
#End Region

#Region " Hot gas bypass minimum "
    ''' <summary>
    ''' Steps the hot-gas-bypass minimum size up one row; the twin of IncrDisMinSize over HgbDline.
    ''' </summary>
    Public Sub IncrHgbMinSize()
        ' DLMPointer is shared with the discharge minimum line; ShowLineSize hands it to the
        ' bypass only when no discharge line is sized.
        strHotGasBypassWarningMessage = ""
        If DLMSel = 0 Then Exit Sub
        SelectHgbMsg = 0

        DLMPointer = DLMPointer + 1
        ' At row 16 the pointer is pinned and no redraw happens.
        If DLMPointer > 16 Then
            DLMPointer = 16
            Exit Sub
        End If
        ShowHgbMinSize()
    End Sub

    ''' <summary>
    ''' Steps the hot-gas-bypass minimum size down one row; the twin of DecrDisMinSize over HgbDline.
    ''' </summary>
    Public Sub DecrHgbMinSize()
        strHotGasBypassWarningMessage = ""
        If DLMSel = 0 Then
            Exit Sub
        End If
        SelectHgbMsg = 0

        ' With no bypass riser, the minimum row follows the total row: the click sets DLMPointer
        ' to DLTPointer rather than stepping, so a total at row 6 shows row 6.
        If sngHgbLinNetVertRiserFt = 0 Then
            DLMPointer = DLTPointer
        Else
            DLMPointer = DLMPointer - 1
        End If

        ' Row 1 is the floor; reaching 0 resets the pointer to 1 and skips the redraw.
        If DLMPointer = 0 Then
            DLMPointer = 1
            Exit Sub
        End If
        ShowHgbMinSize()
    End Sub

    ''' <summary>
    ''' Shows the bypass row at DLMPointer, sets the velocity code and recomputes the added oil as
    ''' the bypass total steps do.
    ''' </summary>
    Sub ShowHgbMinSize()
        Dim DisOilT, Cut, DisOilM As Single
        Dim CutOilNew As Single
        Dim l As Short = DLMPointer
        txtHgbMinSizeOD.Text = Fraction(HgbDline.DISAR(l, 0))
        txtHgbMinPressureDropPsi.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 7), 1))
        txtHgbMinVelocityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 8), 0))
        ' A full-capacity velocity over 3000 fpm is shown as N/A instead of a number.
        If HgbDline.DISAR(l, 4) > 3000 Then
            txtHgbMinVelocityFullCapcityFpm.Text = "N/A"
        Else
            txtHgbMinVelocityFullCapcityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 4), 0))
        End If
        If l <> DLMSel Then
            lblHgbMinSuggestedLine.Visible = False
        ElseIf l = DLMSel Then
            lblHgbMinSuggestedLine.Visible = True
        End If

        ' Only user picks are warned, and the low bound here is 900 fpm, against 1000 for the
        ' other lines.
        If l <> DLMSel Then
            'Inform the user about the velocity
            If Val(txtHgbMinVelocityFpm.Text) > 3000 Then
                SelectHgbMsg = 5
                SelectHgbWarning(txtHgbMinVelocityFpm.Text)
            ElseIf Val(txtHgbMinVelocityFpm.Text) < 900 Then
                SelectHgbMsg = 6
                SelectHgbWarning(txtHgbMinVelocityFpm.Text, 900)
            End If
        End If

        ' The oil rules mirror IncrSucTotSize, with sngSn26 as the length and sngSn32 as the riser
        ' height; the result goes to the discharge total oil box.
        If sngSn26 <= Ft Or Per = 0.0# Then
            txtDisTotAddOil.Text = "0"
            Exit Sub
        ElseIf sngSn3 = sngSn2 Or sngSn32 = 0 Then
            If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
            Else
                DisOil = (sngSn26 - Ft) / Per * Oil118
            End If
            txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
            Exit Sub
        End If
        CutOilNew = sngSn26 - Ft

        If Not (CutOilNew > Ft) Then
            ' Cut works out to CutOilNew itself: with CutOilNew 40 and sngSn32 15, 15 + 25 = 40,
            ' all charged at the DLMPointer size.
            Cut = sngSn32 + (CutOilNew - sngSn32)
            If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
            Else
                DisOil = (Cut / Per * Oil118)
            End If
            txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
            Exit Sub
        End If

        ' Beyond Ft, sngSn32 feet are charged at the minimum size and the remainder at the total
        ' size, and the two amounts are added.
        CutOilNew = CutOilNew - sngSn32
        Cut = sngSn32
        If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        Else
            DisOilT = (CutOilNew / Per * Oil118)
        End If
        If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        Else
            DisOilM = (Cut / Per * Oil118)
        End If
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
    End Sub
#End Region

    ''' <summary>
    ''' Double risers: riser 1 carries the minimum tons at the riser size shown; riser 2 carries the
    ''' rest at the largest size, up to the horizontal line's, that still moves it at 1000 fpm or
    ''' more. Both risers run the riser height, and the added oil is what riser 2 holds.
    ''' </summary>
    Public Sub CalcRisers()
        Dim frmRisers As New DoubleRisers
        Dim N, S2, D2 As Short
        Dim SucPD2, DisPD2, SucOil2, DisOil2 As Single
        ' Scanning down from 15, the first row at or below the horizontal pointer whose rounded
        ' column-10 velocity reaches 1000 fpm is the largest row that qualifies. If no row
        ' qualifies, S2 or D2 stays 0 and row 0 is used.
        For N = 15 To 1 Step -1
            If S2 = 0 And N <= SLTPointer And RpFunc.RNDNBR(Sline.SUCAR(N, 10)) >= 1000 Then S2 = N
            If D2 = 0 And N <= DLTPointer And RpFunc.RNDNBR(Dline.DISAR(N, 10)) >= 1000 Then D2 = N
        Next
        ' CALCPLOSS leaves its result in FrcLoss, so each result must be read before the next call
        ' overwrites it. Column 10 is divided by 60 before it is passed.
        R22Calc.CALCPLOSS(Sline.SUCAR(S2, 1), Sline.SUCAR(S2, 10) / 60, R22Calc.SVis, sngSn23, R22Calc.SDens)
        SucPD2 = R22Calc.FrcLoss
        R22Calc.CALCPLOSS(Dline.DISAR(D2, 1), Dline.DISAR(D2, 10) / 60, R22CalcDVis, sngSn32, R22CalcDDens)
        DisPD2 = R22Calc.FrcLoss
        ' A Per of 0 leaves both oil figures at 0 instead of dividing by it.
        If Per <> 0 Then
            SucOil2 = sngSn23 / Per * IIf(Sline.SUCAR(S2, 0) <= 7 / 8, Oil78, Oil118)
            DisOil2 = sngSn32 / Per * IIf(Dline.DISAR(D2, 0) <= 7 / 8, Oil78, Oil118)
        End If
        ' Each line's total drop is the horizontal drop plus the larger of riser 1's drop (column
        ' 7 at the minimum pointer) and riser 2's computed drop.
        frmRisers.CalcRisersText(sngSn23, sngSn32, Str(sngSn23), _
            Fraction(Sline.SUCAR(SLMPointer, 0)), Str(sngSn3), Str(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 7), 1)), Str(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 8))), _
            Fraction(Sline.SUCAR(S2, 0)), Str(sngSn2 - sngSn3), Str(RpFunc.RNDNBR(SucPD2, 1)), Str(RpFunc.RNDNBR(Sline.SUCAR(S2, 10))), _
            Str(RpFunc.RNDNBR(Sline.SUCAR(SLTPointer, 3) + Math.Max(Sline.SUCAR(SLMPointer, 7), SucPD2), 1)), Str(RpFunc.RNDNBR(SucOil2)), _
            Str(sngSn32), Fraction(Dline.DISAR(DLMPointer, 0)), Str(sngSn3), Str(RpFunc.RNDNBR(Dline.DISAR(DLMPointer, 7), 1)), Str(RpFunc.RNDNBR(Dline.DISAR(DLMPointer, 8))), _
            Fraction(Dline.DISAR(D2, 0)), Str(sngSn2 - sngSn3), Str(RpFunc.RNDNBR(DisPD2, 1)), Str(RpFunc.RNDNBR(Dline.DISAR(D2, 10))), _
            Str(RpFunc.RNDNBR(Dline.DISAR(DLTPointer, 3) + Math.Max(Dline.DISAR(DLMPointer, 7), DisPD2), 1)), Str(RpFunc.RNDNBR(DisOil2)))
        ' Show is modeless, so the risers window can stay open beside the calculator, unlike the
        ' warnings dialog.
        frmRisers.Show()
    End Sub

#Region " Handlers "
    Private Sub PipieSizeCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tooltips are attached on load, after the designer has created the labels and the button.
        mToolTip = New CustomToolTip.CustomToolTip(Me)
        mToolTip.SetToolTip(lblSuctionLine, My.Resources.tooltip_SuctionLineSize)
        mToolTip.SetToolTip(lblDischargeLine, My.Resources.tooltip_DischargeLineSize)
        mToolTip.SetToolTip(lblTotalSystemCharge, My.Resources.tooltip_TotalSystemRefrigerantCharge)
        mToolTip.SetToolTip(btnAOR, My.Resources.tooltip_CalculateAdditionalOil)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub btnLiqIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiqIncreaseSize.Click
        IncrLiqSize()
    End Sub

    Private Sub btnLiqDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLiqDecreaseSize.Click
        DecrLiqSize()
    End Sub

    Private Sub btnSucTotIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSucTotIncreaseSize.Click
        IncrSucTotSize()
    End Sub

    Private Sub btnSucTotDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSucTotDecreaseSize.Click
        DecrSucTotSize()
    End Sub

    Private Sub btnSucMinIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSucMinIncreaseSize.Click
        IncrSucMinSize()
    End Sub

    Private Sub btnSucMinDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSucMinDecreaseSize.Click
        DecrSucMinSize()
    End Sub

    Private Sub btnDisTotIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisTotIncreaseSize.Click
        IncrDisTotSize()
    End Sub

    Private Sub btnDisTotDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisTotDecreaseSize.Click
        DecrDisTotSize()
    End Sub

    Private Sub btnDisMinIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisMinIncreaseSize.Click
        IncrDisMinSize()
    End Sub

    Private Sub btnDisMinDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisMinDecreaseSize.Click
        DecrDisMinSize()
    End Sub

    Private Sub btnHgbTotIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHgbTotIncreaseSize.Click
        IncrHgbTotSize()
    End Sub

    Private Sub btnHgbTotDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHgbTotDecreaseSize.Click
        DecrHgbTotSize()
    End Sub

    Private Sub btnHgbMinIncreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHgbMinIncreaseSize.Click
        IncrHgbMinSize()
    End Sub

    Private Sub btnHgbMinDecreaseSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHgbMinDecreaseSize.Click
        DecrHgbMinSize()
    End Sub

    Private Sub mnuCalcRisers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalcRisers.Click
        CalcRisers()
    End Sub

    Private Sub mnuHelp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp2.Click
        ' The guide is opened by file name through the shell. It is looked up relative to the
        ' working directory and opened by whatever program handles PDF files.
        System.Diagnostics.Process.Start("Piping_Guide.pdf")
    End Sub

    Private Sub mnuHelp2_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp2.Popup

    End Sub
#End Region

End Class
