Partial Public Class PipieSizeCalc

    Inherits System.Windows.Forms.Form


#Region " Incrementing Suction sizes "

#Region " Decreasing Suction total "


    ''' <summary>
    ''' Moves the total suction line one row down the table, refreshes every total-suction box from
    ''' that row, re-checks warnings and recomputes added oil; returns at once when SLTSel is 0.
    ''' </summary>
    Sub DecrSucTotSize()
        Dim SucOilT As Single
        Dim SucOilM As Single
        Dim CutOil As Single

        ' Cleared first so that only warnings raised during this step end up in the message.
        strSuctionWarningMessage = ""

        Dim PointerNew As Short
        ' SLTSel 0 means there is no program-chosen row, so there is nothing to step from.
        If SLTSel = 0 Then Exit Sub
        ' Reset before any checks so that the warning routine sees only codes set in this pass.
        SelectSucMsg = 0
        SLTPointer = SLTPointer - 1

        ' Row 1 is the lowest row: the pointer drops from 1 to 0, is set back to 1, and the method
        ' returns with the display unchanged.
        If SLTPointer = 0 Then
            SLTPointer = 1
        Else

            PointerNew = SLTPointer
            ' Column 0 holds the size; it is shown through Fraction and later compared with 0.875
            ' to pick the oil factor.
            txtSucTotSizeOD.Text = Fraction(Sline.SUCAR(PointerNew, 0))

            ' Str$ leaves a leading space on non-negative numbers; Val and CDbl below still parse
            ' these texts.
            txtSucTotEquivFt.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 2), 0))
            txtSucTotPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 3), 1))
            txtSucTotVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 4), 1))
            txtSucTotLbsLine.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 5), 1))
            ' Each pressure drop is rounded to one decimal before summing, e.g. 1.24 and 0.76
            ' become 1.2 and 0.8. Their 2.0 is scaled by refrig_btu_loss_const, sngSn2 and 12000,
            ' and the product is rounded to two decimals. SLTPointer equals PointerNew at this
            ' point.
            txtSucTotGrossCapcityLoss.Text = Str$(RpFunc.RNDNBR((RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1) + RpFunc.RNDNBR(Sline.SUCAR(SLTPointer, 3), 1)) * refrig_btu_loss_const * sngSn2 * 12000, 2))

            ' Columns 14 and 8 of the new row feed the reduced pressure drop and reduced velocity
            ' boxes.
            txtSucReducedPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 14), 1))
            txtSucReducedVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 8), 1))
            ' Unlike the minimum-line methods, this low-velocity check does not require sngSn23 to
            ' be above 0.
            If Sline.SUCAR(PointerNew, 8) < 700 Then
                SelectSucMsg = 22
                SelectSuctionWarning()
            End If
            ' Hidden on every total-line decrement that is not clamped.
            btnDoubleSuctionRiser.Visible = False
            ' Sums the same two columns as the capacity loss but rounds only once. The result is
            ' then checked against max_pressure_drop for warning 23.
            txtTotalPDFullCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))
            If CDbl(txtTotalPDFullCapacity.Text) > max_pressure_drop Then
                SelectSucMsg = 23
                SelectSuctionWarning()
            End If

            ' The label shows whether the pointer sits on the program's own row.
            If PointerNew <> SLTSel Then
                lblSucSuggestedLine.Text = "User Selection"
            ElseIf PointerNew = SLTSel Then
                lblSucSuggestedLine.Text = "Program Selection"
            End If


            '''''''''''''''''''''''''''''''''''''add oil''
            If PointerNew <> SLTSel Then
                ' Only the first failing test raises a warning: above 3000 gives 3, below 1000
                ' gives 4, otherwise a loss above a tenth of sngSn2 × 12000 gives 8. For example,
                ' sngSn2 = 5 gives a 6000 threshold.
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

            ' Per = 0 is caught here, before any division by Per, and shows "0".
            If sngSn17 <= Ft Or Per = 0 Then
                txtSucTotAddOil.Text = "0"
            Else
                ' In the single-line case the whole excess, sngSn17 − Ft, is priced at the total
                ' line's size. For example, sngSn17 150, Ft 100 and Per 10 give 50 / 10 = 5 times
                ' Oil78 for a size of 0.875 or less, otherwise 5 times Oil118.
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
                    ' Reaching this Else already implies that sngSn3 differs from sngSn2 and
                    ' sngSn23 is nonzero.
                    If sngSn3 <> sngSn2 Then
                        CutOilNew = sngSn17 - Ft
                    Else
                        txtSucTotAddOil.Text = "0"
                        Exit Sub
                    End If

                    Dim Cut As Single
                    ' When the excess does not exceed Ft, the adjusted amount sngSn23 + (CutOilNew
                    ' − Info.sn23) is priced at the minimum line's size, SLMPointer.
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
                        ' A larger excess is split: Info.sn23 is priced at the minimum line's size
                        ' and the remainder at the total line's size, then the two are summed. For
                        ' example, excess 300, Info.sn23 50 and Per 10 give 25 times the
                        ' total-line factor plus 5 times the minimum-line factor.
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

                ' This chain is reached only when the oil branch ran, that is when sngSn17 > Ft
                ' and Per is nonzero.
                If sngSn23 = 0 Then
                    Exit Sub
                End If


                ' sngSn23 is nonzero here, so DecrSucMinSize steps SLMPointer down one row rather
                ' than copying SLTPointer.
                If sngSn2 = sngSn3 Then
                    DecrSucMinSize()
                End If
            End If


        End If
    End Sub

#End Region

#Region " Increasing Suction Minimum "
    ''' <summary>
    ''' Moves the minimum suction line one row up, or onto the total line's row when sngSn23 is 0.
    ''' It then refreshes the minimum-line boxes, the combined pressure drop and the capacity loss,
    ''' and recomputes added oil.
    ''' </summary>
    Sub IncrSucMinSize()

        Dim CutOil As Single
        Dim SucOilM As Single
        Dim SucOilT As Single


        strSuctionWarningMessage = ""
        Dim PointerNew As Short

        If SLMSel = 0 Then Exit Sub
        ' With sngSn23 at 0 there is no separate minimum portion, so the minimum pointer follows
        ' SLTPointer instead of stepping.
        If sngSn23 = 0 Then
            SLMPointer = SLTPointer
        Else
            SLMPointer = SLMPointer + 1
        End If

        SelectSucMsg = 0
        ' Row 16 is the top row: from 16 the pointer goes to 17, is set back to 16, and the method
        ' returns with the display unchanged.
        If SLMPointer > 16 Then
            SLMPointer = 16
        Else
            PointerNew = SLMPointer
            txtSucMinSizeOD.Text = Fraction(Sline.SUCAR(PointerNew, 0))

            txtSucMinPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 7), 1))

            ' Columns 4 and 15 of the minimum row give its full-capacity velocity and pressure
            ' drop. Column 15 is also the term added into the total pressure drop and the capacity
            ' loss.
            txtVerticalVelocityAtTotalCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 4), 1))
            txtPressureDropAtTotalCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1))
            txtTotalPDFullCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))
            txtSucMinVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 8), 1))
            txtSucMinVelocityFullCapcityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 4), 0))

            txtSucTotGrossCapcityLoss.Text = Str$(RpFunc.RNDNBR((RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1) + RpFunc.RNDNBR(Sline.SUCAR(SLTPointer, 3), 1)) * refrig_btu_loss_const * sngSn2 * 12000, 2))

            txtSucVertLbsLine.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 16), 1))


            ' Same low-velocity test as the decrement, column 8 against 700, when sngSn23 > 0.
            If sngSn23 > 0 And Sline.SUCAR(PointerNew, 8) < 700 Then
                SelectSucMsg = 22
                SelectSuctionWarning()
            End If

            If CDbl(txtTotalPDFullCapacity.Text) > max_pressure_drop Then
                SelectSucMsg = 23
                SelectSuctionWarning()
            End If

            ' Both arms make the label visible; only the text differs.
            If PointerNew <> SLMSel Then
                lblSucMinSuggestedSize.Visible = True
                lblSucMinSuggestedSize.Text = "User Selection"

            ElseIf PointerNew = SLMSel Then

                lblSucMinSuggestedSize.Visible = True
                lblSucMinSuggestedSize.Text = "Program Selection"

            End If

            ' These velocity warnings use the minimum line's column 8 velocity, and there is no
            ' capacity-loss check here.
            If PointerNew <> SLMSel Then
                If Val(txtSucMinVelocityFpm.Text) > 3000 Then
                    SelectSucMsg = 3
                    SelectSuctionWarning(txtSucMinVelocityFpm.Text)
                ElseIf Val(txtSucMinVelocityFpm.Text) < 1000 Then
                    SelectSucMsg = 4
                    SelectSuctionWarning(txtSucMinVelocityFpm.Text)
                End If
            End If

            ' Empty text and "N/A" become "0" so that Convert.ToSingle below always gets a number.
            Dim VelocityS, VelocityF As String
            VelocityS = txtSucMinVelocityFpm.Text : VelocityF = txtSucMinVelocityFullCapcityFpm.Text
            If VelocityS = "" Then VelocityS = "0"
            If VelocityF = "" Or VelocityF = "N/A" Then VelocityF = "0"


            ' The menu is only ever hidden here: for a single line, or when both velocities are
            ' under 3000. If either velocity is 3000 or more, its visibility is left as it was.
            If sngSn3 = sngSn2 Then
                'one line suction, therefore do not ask for riser design
                mnuCalcRisers.Visible = False

            ElseIf Convert.ToSingle(VelocityS) < 3000 Then
                If Convert.ToSingle(VelocityF) < 3000 Then
                    mnuCalcRisers.Visible = False
                Else

                End If
            ElseIf Convert.ToSingle(VelocityF) < 3000 Then
                If Convert.ToSingle(VelocityS) < 3000 Then
                    mnuCalcRisers.Visible = False
                Else
                End If
            End If


            '''''''''''''''''''''add oil


            If sngSn17 <= Ft Or Per = 0 Then
                txtSucTotAddOil.Text = "0"
            ElseIf sngSn3 = sngSn2 Or sngSn23 = 0 Then
                If Sline.SUCAR(SLTPointer, 0) <= 0.875 Then
                    CutOil = sngSn17 - Ft
                    SucOil = CutOil / Per * Oil78
                    txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    Exit Sub
                ElseIf Sline.SUCAR(SLTPointer, 0) > 0.875 Then
                    CutOil = sngSn17 - Ft
                    SucOil = CutOil / Per * Oil118
                    txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    Exit Sub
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
                ' Both size arms in this block return, so the split below runs only when CutOilNew
                ' exceeds Ft.
                If CutOilNew <= Ft Then
                    Cut = sngSn23 + (CutOilNew - Info.sn23)
                    If Sline.SUCAR(SLMPointer, 0) <= 0.875 Then
                        SucOil = Cut / Per * Oil78
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        Exit Sub
                    ElseIf Sline.SUCAR(SLMPointer, 0) > 0.875 Then
                        SucOil = Cut / Per * Oil118
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        Exit Sub
                    End If
                End If

                ' Split pricing: for example, CutOilNew 300, sngSn23 50 and Per 10 give 25 times
                ' the total-line factor plus 5 times the minimum-line factor.
                CutOilNew = CutOilNew - sngSn23

                Cut = sngSn23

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
    End Sub
#End Region

#Region " Decreasing Suction Minimum "
    ''' <summary>
    ''' Moves the minimum suction line one row down, or onto SLTPointer when sngSn23 is 0. It
    ''' refreshes the same boxes as IncrSucMinSize and recomputes added oil.
    ''' </summary>
    Sub DecrSucMinSize()
        Dim CutOil As Single
        Dim SucOilM As Single
        Dim SucOilT As Single


        strSuctionWarningMessage = ""

        Dim PointerNew As Short
        If SLMSel = 0 Then Exit Sub

        SelectSucMsg = 0
        ' When sngSn23 is 0 the pointer copies SLTPointer, so a call from DecrSucTotSize in that
        ' state would not step it.
        If sngSn23 = 0 Then
            SLMPointer = SLTPointer
        Else
            SLMPointer = SLMPointer - 1
        End If

        ' Row 1 is the lowest row: the pointer goes from 1 to 0 and back to 1, and the method
        ' returns without refreshing.
        If SLMPointer = 0 Then
            SLMPointer = 1
        Else
            PointerNew = SLMPointer
            txtSucMinSizeOD.Text = Fraction(Sline.SUCAR(PointerNew, 0))
            txtSucMinPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 7), 1))

            txtTotalPDFullCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))
            txtVerticalVelocityAtTotalCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 4), 1))
            txtPressureDropAtTotalCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1))
            txtSucMinVelocityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 8), 1))
            txtSucMinVelocityFullCapcityFpm.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(PointerNew, 4), 0))
            txtSucTotGrossCapcityLoss.Text = Str$(RpFunc.RNDNBR((RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15), 1) + RpFunc.RNDNBR(Sline.SUCAR(SLTPointer, 3), 1)) * refrig_btu_loss_const * sngSn2 * 12000, 2))

            txtSucVertLbsLine.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 16), 1))

            ' Raises warning 22 only when a minimum portion exists and its column 8 velocity is
            ' under 700.
            If sngSn23 > 0 And Sline.SUCAR(PointerNew, 8) < 700 Then
                SelectSucMsg = 22
                SelectSuctionWarning()
            End If

            If CDbl(txtTotalPDFullCapacity.Text) > max_pressure_drop Then
                SelectSucMsg = 23
                SelectSuctionWarning()
            End If

            If PointerNew <> SLMSel Then
                lblSucMinSuggestedSize.Visible = True
                lblSucMinSuggestedSize.Text = "User Selection"
            ElseIf PointerNew = SLMSel Then
                lblSucMinSuggestedSize.Visible = True
                lblSucMinSuggestedSize.Text = "Program Selection"
            End If

            ' Unlike IncrSucMinSize, both the velocity warnings and the riser-menu hiding happen
            ' only when the size differs from SLMSel.
            If PointerNew <> SLMSel Then
                If Val(txtSucMinVelocityFpm.Text) > 3000 Then
                    SelectSucMsg = 3
                    SelectSuctionWarning(txtSucMinVelocityFpm.Text)
                ElseIf Val(txtSucMinVelocityFpm.Text) < 1000 Then
                    SelectSucMsg = 4
                    SelectSuctionWarning(txtSucMinVelocityFpm.Text)
                End If

                Dim VelocityS, VelocityF As String
                VelocityS = txtSucMinVelocityFpm.Text : VelocityF = txtSucMinVelocityFullCapcityFpm.Text
                If VelocityS = "" Then VelocityS = "0"
                If VelocityF = "" Or VelocityF = "N/A" Then VelocityF = "0"

                If sngSn3 = sngSn2 Then
                    'one line suction, therefore do not ask for riser design
                    mnuCalcRisers.Visible = False
                ElseIf Convert.ToSingle(VelocityS) < 3000 Then
                    If Convert.ToSingle(VelocityF) < 3000 Then
                        mnuCalcRisers.Visible = False
                    Else
                    End If
                ElseIf Convert.ToSingle(VelocityF) < 3000 Then
                    If Convert.ToSingle(VelocityS) < 3000 Then
                        mnuCalcRisers.Visible = False
                    Else
                    End If
                End If


            End If

            ' Oil is recomputed on every non-clamped step, whether or not the size is the
            ' program's choice.
            If sngSn17 <= Ft Or Per = 0 Then

                txtSucTotAddOil.Text = "0"
            ElseIf sngSn3 = sngSn2 Or sngSn23 = 0 Then
                If Sline.SUCAR(SLTPointer, 0) <= 0.875 Then
                    CutOil = sngSn17 - Ft
                    SucOil = CutOil / Per * Oil78
                    txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    Exit Sub
                ElseIf Sline.SUCAR(SLTPointer, 0) > 0.875 Then
                    CutOil = sngSn17 - Ft
                    SucOil = CutOil / Per * Oil118
                    txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                    Exit Sub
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
                ' The adjusted amount is priced at the minimum line's size, and the method
                ' returns.
                If CutOilNew <= Ft Then
                    Cut = sngSn23 + (CutOilNew - Info.sn23)

                    If Sline.SUCAR(SLMPointer, 0) <= 0.875 Then
                        SucOil = Cut / Per * Oil78
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        Exit Sub
                    ElseIf Sline.SUCAR(SLMPointer, 0) > 0.875 Then
                        SucOil = Cut / Per * Oil118
                        txtSucTotAddOil.Text = Str$(RpFunc.RNDNBR(SucOil, 0))
                        Exit Sub
                    End If
                End If

                ' The excess above sngSn23 is priced at the total line's size and sngSn23 itself
                ' at the minimum line's size.
                CutOilNew = CutOilNew - sngSn23

                Cut = sngSn23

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
    End Sub
#End Region

#End Region

#Region " Incrementing Discharge Total "

    ''' <summary>
    ''' Moves the total discharge line one row up in Dline.DISAR, refreshes the discharge boxes,
    ''' raises velocity warnings and recomputes added oil; returns at once when DLTSel is 0.
    ''' </summary>
    Sub IncrDisTotSize()
        Dim PointerNew As Short
        Dim CutOil As Single
        Dim DisOilM As Single
        Dim DisOilT As Single


        ' Only the discharge message is cleared; suction warnings are left as they were.
        strDischargeWarningMessage = ""

        If DLTSel = 0 Then Exit Sub

        SelectDisMsg = 0

        DLTPointer = DLTPointer + 1

        ' Row 16 is the top row: the pointer goes from 16 to 17 and back to 16, and the method
        ' returns with the display unchanged.
        If DLTPointer > 16 Then
            DLTPointer = 16
        Else

            PointerNew = DLTPointer
            txtDisTotSizeOD.Text = Fraction(Dline.DISAR(PointerNew, 0))

            txtDisTotEquivFt.Text = Str$(RpFunc.RNDNBR(Dline.DISAR(PointerNew, 2), 0))
            txtDisTotPressureDropPsi.Text = Str$(RpFunc.RNDNBR(Dline.DISAR(PointerNew, 3), 1))
            ' Discharge velocity is rounded to a whole number, while the suction velocities keep
            ' one decimal.
            txtDisTotVelocityFpm.Text = Str$(RpFunc.RNDNBR(Dline.DISAR(PointerNew, 4), 0))
            txtDisTotLbsLine.Text = Str$(RpFunc.RNDNBR(Dline.DISAR(PointerNew, 5), 1))

            ' This refresh reads the suction table through SLMPointer and SLTPointer, so the
            ' discharge pointers do not affect it.
            txtTotalPDFullCapacity.Text = Str$(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))

            If PointerNew <> DLTSel Then
                lblDisSuggestedLine.Text = "User Selection"
            ElseIf PointerNew = DLTSel Then

                lblDisSuggestedLine.Text = "Program Selection"
            End If

            ' Warnings 5 (above 3000) and 6 (below 1000) are raised only for a user-chosen
            ' discharge size.
            If PointerNew <> DLTSel Then
                If Val(txtDisTotVelocityFpm.Text) > 3000 Then
                    SelectDisMsg = 5
                    SelectDischargeWarning(txtDisTotVelocityFpm.Text)
                ElseIf Val(txtDisTotVelocityFpm.Text) < 1000 Then
                    SelectDisMsg = 6
                    SelectDischargeWarning(txtDisTotVelocityFpm.Text)
                End If
            End If


            '''''''''''''''''''''''add oil

            If sngSn26 <= Ft Or Per = 0 Then
                txtDisTotAddOil.Text = "0"
            Else
                If sngSn3 = sngSn2 Or sngSn32 = 0 Then

                    If Dline.DISAR(DLTPointer, 0) <= 0.875 Then
                        CutOil = sngSn26 - Ft
                        DisOil = CutOil / Per * Oil78
                        txtDisTotAddOil.Text = Str$(RpFunc.RNDNBR(DisOil, 0))
                    ElseIf Dline.DISAR(DLTPointer, 0) > 0.875 Then
                        CutOil = sngSn26 - Ft
                        DisOil = CutOil / Per * Oil118
                        txtDisTotAddOil.Text = Str$(RpFunc.RNDNBR(DisOil, 0))
                    End If
                Else

                    Dim CutOilNew As Single
                    If sngSn3 <> sngSn2 Then
                        CutOilNew = sngSn26 - Ft
                    Else

                        txtDisTotAddOil.Text = "0"
                        Exit Sub
                    End If

                    Dim Cut As Single
                    If CutOilNew <= Ft Then
                        ' Cut = Info.sn32 + (CutOilNew − Info.sn32) gives back CutOilNew, e.g. 30
                        ' + (80 − 30) = 80, priced at the minimum discharge size, DLMPointer.
                        Cut = Info.sn32 + (CutOilNew - Info.sn32)
                        If Dline.DISAR(DLMPointer, 0) <= 0.875 Then
                            DisOil = Cut / Per * Oil78
                            txtDisTotAddOil.Text = Str$(RpFunc.RNDNBR(DisOil, 0))
                        ElseIf Dline.DISAR(DLMPointer, 0) > 0.875 Then
                            DisOil = Cut / Per * Oil118
                            txtDisTotAddOil.Text = Str$(RpFunc.RNDNBR(DisOil, 0))
                        End If
                    Else
                        ' Subtracts Info.sn32 and prices the remainder at the DLTPointer size,
                        ' then adds sngSn32 priced at the DLMPointer size.
                        CutOilNew = CutOilNew - Info.sn32

                        Cut = sngSn32

                        If Dline.DISAR(DLTPointer, 0) <= 0.875 Then
                            DisOilT = CutOilNew / Per * Oil78
                        ElseIf Dline.DISAR(DLTPointer, 0) > 0.875 Then
                            DisOilT = CutOilNew / Per * Oil118
                        End If

                        If Dline.DISAR(DLMPointer, 0) <= 0.875 Then
                            DisOilM = Cut / Per * Oil78
                        ElseIf Dline.DISAR(DLMPointer, 0) > 0.875 Then
                            DisOilM = Cut / Per * Oil118
                        End If
                        DisOil = DisOilT + DisOilM
                        txtDisTotAddOil.Text = Str$(RpFunc.RNDNBR(DisOil, 0))
                    End If
                End If


                ' As on the suction side, the chain runs only after the oil branch ran and when
                ' sngSn32 is nonzero.
                If sngSn32 = 0 Then
                    Exit Sub
                End If

                ' Calls IncrDisMinSize when sngSn2 equals sngSn3, after the total-line oil figure
                ' has been written.
                If sngSn2 = sngSn3 Then
                    IncrDisMinSize()
                End If
            End If


        End If

    End Sub

#End Region

End Class
