' Lets the user step the chosen pipe size up or down through precomputed size tables for the
' discharge line (total and minimum runs) and for the hot gas bypass line. Each routine then shows
' the chosen table row on the form and works out the added oil charge again. Each routine moves a
' form-level row index, DLTPointer or DLMPointer, and clamps it (decrements stop at 1, increments
' at 16). It reads columns of Dline.DISAR or HgbDline.DISAR at that row and compares the row with
' the program's pick, DLTSel or DLMSel, to set the selection label and raise velocity warnings.
' The oil step divides the length beyond Ft by Per and multiplies by Oil78 or Oil118, depending on
' whether the line OD is at most 7/8, and splits the result between total and minimum sizes when
' sngSn32 is set. The hot gas bypass total-size routines write the same discharge oil box, then
' step the minimum bypass size when sngHgbLinNetVertRiserFt is nonzero.
Option Strict Off
Option Explicit On

Imports CustomToolTip

Partial Public Class PipieSizeCalc
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the discharge total-line size one row down the table, shows that row, and works out
    ''' the added oil again using both the total and minimum sizes.
    ''' </summary>
    Public Sub DecrDisTotSize()

        'Decrement Discharge line
        '---------------------------


        strDischargeWarningMessage = ""


        Dim DisOilT, Cut, DisOilM As Single
        Dim CutOilNew As Single

        ' DLTSel = 0 means no sizing result exists yet, so the routine returns before touching any
        ' index or box.
        If DLTSel = 0 Then Exit Sub
        SelectDisMsg = 0

        ' Row 1 is the lowest index; stepping below it puts 1 back and returns, leaving the
        ' displayed values unchanged.
        DLTPointer = DLTPointer - 1
        If DLTPointer = 0 Then
            DLTPointer = 1
            Exit Sub
        End If

        Dim l As Short
        l = DLTPointer

        'Display results

        txtDisTotSizeOD.Text = Fraction(Dline.DISAR(l, 0))

        ' Columns 2 to 5 of the row feed the equivalent feet, pressure drop, velocity and
        ' pounds-in-line boxes, in that order.
        txtDisTotEquivFt.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 2), 0))

        txtDisTotPressureDropPsi.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 3), 1))

        txtDisTotVelocityFpm.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 4), 0))

        txtDisTotLbsLine.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 5), 1))

        ' Full-capacity pressure drop is rebuilt from the suction table: column 15 of the
        ' SLMPointer row plus column 3 of the SLTPointer row.
        txtTotalPDFullCapacity.Text = Str(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))

        ' With Option Strict Off this reads as (l = DLTSel) = False, so the label says User
        ' Selection whenever the shown row differs from the program's pick.
        If l = DLTSel = False Then
            lblDisSuggestedLine.Text = "User Selection"
        ElseIf l = DLTSel = True Then
            lblDisSuggestedLine.Text = "Program Selection"

        End If
        ' Warnings are raised only for a user-chosen row: above 3000 sets message 5, below 1000
        ' sets message 6, and the program's own pick never warns here.
        If l = DLTSel = False Then
            'Inform the user about the velocity
            If Val(txtDisTotVelocityFpm.Text) > 3000 Then
                SelectDisMsg = 5
                SelectDischargeWarning(txtDisTotVelocityFpm.Text)
            ElseIf Val(txtDisTotVelocityFpm.Text) < 1000 Then 'was 1600
                SelectDisMsg = 6
                SelectDischargeWarning(txtDisTotVelocityFpm.Text)
            End If
        End If


        ' No oil is added when sngSn26 does not exceed Ft; the Per = 0 test also keeps the
        ' divisions below from dividing by zero.
        If sngSn26 <= Ft Or Per = 0.0# Then ' If Suction line should contain all ail in circuit no oil traps
            txtDisTotAddOil.Text = "0"
            Exit Sub
        ElseIf sngSn32 = 0 Then
            ' With sngSn32 = 0 the whole excess is rated at the total-line size, for example
            ' sngSn26 = 50, Ft = 10, Per = 10 and Oil78 = 2 on a 5/8 line give (50 - 10) / 10 * 2
            ' = 8.
            If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil118
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        ElseIf sngSn3 <> sngSn2 Then
            ' The excess length is kept here and rated by the steps that follow.
            CutOilNew = sngSn26 - Ft

        Else ' Suction line runs all oil in circuit. i.e. sn20 = 0
            txtDisTotAddOil.Text = "0"
            Exit Sub
        End If


        ' CutOilNew is sngSn26 - Ft here. When it is not above Ft, the whole excess length is rated at
        ' the minimum-line size.
        If Not (CutOilNew > Ft) Then
            ' Suction line carriers oil traps
            Cut = sngSn32 + (CutOilNew - sngSn32)

            ' Cut works out to CutOilNew itself; for example sngSn26 = 15 and Ft = 10 give
            ' CutOilNew = 5, not above 10, so all 5 is rated at the DLMPointer size.
            If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
                DisOil = (Cut / Per * Oil118)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        End If

        ' The excess is split: CutOilNew - sngSn32 is rated at the total-line size and sngSn32 at the
        ' minimum-line size.
        CutOilNew = CutOilNew - Form1.sn32
        ' The split amount is read from Form1.sn32 here. For example CutOilNew = 90 and sn32 = 30
        ' rate 60 at the total size and 30 at the minimum size.
        Cut = Form1.sn32

        If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil118)
        Else

        End If

        If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
            DisOilM = (Cut / Per * Oil118)
        Else

        End If

        ' Continuing the example with Per = 10 and Oil78 = 2 for both sizes, DisOilT = 12 and
        ' DisOilM = 6, so DisOil = 18; DisOil is form-level and keeps this value.
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

        If sngSn32 = 0 Then Exit Sub


    End Sub
    ''' <summary>
    ''' Moves the discharge minimum-line size one row up and shows that row. It hides the risers
    ''' menu when both velocities are under 3000 and works out the added oil again with the new
    ''' minimum size.
    ''' </summary>
    Public Sub IncrDisMinSize()
        strDischargeWarningMessage = ""
        Dim Cut, DisOilM As Single
        Dim DisOilT As Single
        Dim CutOilNew As Single
        Dim VelocityS As String, VelocityF As String

        If DLMSel = 0 Then Exit Sub
        SelectDisMsg = 0

        DLMPointer = DLMPointer + 1
        ' 16 is the highest row; stepping past it puts 16 back and returns without redisplaying.
        If DLMPointer > 16 Then
            DLMPointer = 16
            Exit Sub
        End If

        Dim l As Short

        l = DLMPointer
        txtDisMinSizeOD.Text = Fraction(Dline.DISAR(l, 0))
        ' The minimum-line row shows its own pressure drop and velocity from columns 7 and 8;
        ' column 4, the value the total-line display shows as velocity, becomes the full-capacity
        ' velocity.
        txtDisMinPressureDropPsi.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 7), 1))
        txtDisMinVelocityFpm.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 8), 0))
        ' Above 3000 the full-capacity velocity is shown as N/A and the full-capacity pressure
        ' drop box is not refreshed.
        If Dline.DISAR(l, 4) > 3000 Then
            txtDisMinVelocityFullCapcityFpm.Text = "N/A"
        Else
            txtDisMinVelocityFullCapcityFpm.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 4), 0))
            txtTotalPDFullCapacity.Text = Str(RpFunc.RNDNBR(Sline.SUCAR(SLMPointer, 15) + Sline.SUCAR(SLTPointer, 3), 1))
        End If
        ' The suggested-line label is visible only while the displayed row is the program's pick
        ' DLMSel.
        If l <> DLMSel Then
            lblDisMinSuggestedLine.Visible = False
        ElseIf l = DLMSel Then
            lblDisMinSuggestedLine.Visible = True
        End If

        ' A user-chosen minimum size is warned about below 900 rather than the total line's 1000,
        ' and 900 is passed on to SelectDischargeWarning.
        If l <> DLMSel Then
            'Inform the user about the velocity
            If Val(txtDisMinVelocityFpm.Text) > 3000 Then
                SelectDisMsg = 5
                SelectDischargeWarning(txtDisMinVelocityFpm.Text)
            ElseIf Val(txtDisMinVelocityFpm.Text) < 900 Then 'was 1600
                SelectDisMsg = 6
                SelectDischargeWarning(txtDisMinVelocityFpm.Text, 900)
            End If
        End If
        VelocityS = txtDisMinVelocityFpm.Text
        VelocityF = txtDisMinVelocityFullCapcityFpm.Text

        ' Empty text and N/A both become 0 so Convert.ToSingle gets a number; an N/A full-capacity
        ' velocity therefore counts as below 3000 in the test that follows.
        If VelocityS = "" Then VelocityS = "0"
        If VelocityF = "" Or VelocityF = "N/A" Then VelocityF = "0"

        ' Traced through both branches, the menu is hidden only when both velocities are below
        ' 3000; nothing here makes it visible again.
        If Convert.ToSingle(VelocityS) < 3000 Then
            If Convert.ToSingle(VelocityF) < 3000 Then
                mnuCalcRisers.Visible = False
            Else
                'Do Nothing
            End If
        ElseIf Convert.ToSingle(VelocityF) < 3000 Then
            If Convert.ToSingle(VelocityS) < 3000 Then
                mnuCalcRisers.Visible = False
            Else
                'Do Nothing
            End If
        End If
        ' The oil calculation repeats the one in the total-size routine because the result depends
        ' on both sizes; it writes the discharge total box.
        If sngSn26 <= Ft Or Per = 0.0# Then ' If Suction line should contain all ail in circuit no oil traps
            txtDisTotAddOil.Text = "0"
            Exit Sub
        ElseIf sngSn32 = 0 Then
            If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil118
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        ElseIf sngSn3 <> sngSn2 Then
            CutOilNew = sngSn26 - Ft
        Else ' Suction line runs all oil in circuit. i.e. sn20 = 0
            txtDisTotAddOil.Text = "0"
            Exit Sub
        End If

        If Not (CutOilNew > Ft) Then
            ' Suction line carriers oil traps
            Cut = sngSn32 + (CutOilNew - sngSn32)
            If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
                DisOil = (Cut / Per * Oil118)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        End If

        ' The split amount here comes from sngSn32: CutOilNew - sngSn32 at the total size, sngSn32
        ' at the minimum size.
        CutOilNew = CutOilNew - sngSn32
        Cut = sngSn32

        If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil118)
        Else

        End If

        If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
            DisOilM = (Cut / Per * Oil118)
        Else

        End If
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))


    End Sub
    ''' <summary>
    ''' Moves the discharge minimum-line size one row down, or snaps it to the total size. It then
    ''' shows the row, sets the risers menu and works out the added oil again.
    ''' </summary>
    Public Sub DecrDisMinSize()
        strDischargeWarningMessage = ""
        Dim DisOilT, Cut, DisOilM As Single
        Dim CutOilNew As Single
        Dim VelocityS As String, VelocityF As String

        If DLMSel = 0 Then
            Exit Sub
        End If
        SelectDisMsg = 0

        ' With sngSn32 = 0 the minimum index is not stepped on its own but set to DLTPointer, so
        ' both lines show the same row.
        If sngSn32 = 0 Then
            DLMPointer = DLTPointer
        Else
            DLMPointer = DLMPointer - 1
        End If

        ' Row 1 is the lowest index; reaching 0 puts 1 back and returns without redisplaying.
        If DLMPointer = 0 Then
            DLMPointer = 1
            Exit Sub
        End If
        Dim l As Short
        l = DLMPointer
        txtDisMinSizeOD.Text = Fraction(Dline.DISAR(l, 0))
        txtDisMinPressureDropPsi.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 7), 1))
        txtDisMinVelocityFpm.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 8), 0))
        ' Unlike the increment, this path does not refresh txtTotalPDFullCapacity.
        If Dline.DISAR(l, 4) > 3000 Then
            txtDisMinVelocityFullCapcityFpm.Text = "N/A"
        Else
            txtDisMinVelocityFullCapcityFpm.Text = Str(RpFunc.RNDNBR(Dline.DISAR(l, 4), 0))
        End If
        If l <> DLMSel Then
            lblDisMinSuggestedLine.Visible = False
        ElseIf l = DLMSel Then
            lblDisMinSuggestedLine.Visible = True
        End If

        If l <> DLMSel Then
            'Inform the user about the velocity
            If Val(txtDisMinVelocityFpm.Text) > 3000 Then
                SelectDisMsg = 5
                SelectDischargeWarning(txtDisMinVelocityFpm.Text)
            ElseIf Val(txtDisMinVelocityFpm.Text) < 900 Then 'was 1600
                SelectDisMsg = 6
                SelectDischargeWarning(txtDisMinVelocityFpm.Text, 900)
            End If
        End If
        VelocityS = txtDisMinVelocityFpm.Text
        VelocityF = txtDisMinVelocityFullCapcityFpm.Text
        If VelocityS = "" Then VelocityS = "0"
        If VelocityF = "" Or VelocityF = "N/A" Then VelocityF = "0"
        ' Equal sngSn3 and sngSn2 hide the risers menu whatever the velocities are.
        If sngSn3 = sngSn2 Then
            mnuCalcRisers.Visible = False
        ElseIf Convert.ToSingle(VelocityS) < 3000 Then
            If Convert.ToSingle(VelocityF) < 3000 Then
                mnuCalcRisers.Visible = False
            Else
                'Do Nothing
            End If
        ElseIf Convert.ToSingle(VelocityF) < 3000 Then
            If Convert.ToSingle(VelocityS) < 3000 Then
                mnuCalcRisers.Visible = False
            Else
                'Do Nothing
            End If
        End If

        If sngSn26 <= Ft Or Per = 0.0# Then ' If Suction line should contain all ail in circuit no oil traps
            txtDisTotAddOil.Text = "0"
            Exit Sub
        ElseIf sngSn3 = sngSn2 Or sngSn32 = 0 Then
            If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil118
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        ElseIf sngSn3 <> sngSn2 Then
            CutOilNew = sngSn26 - Ft
        Else ' Suction line runs all oil in circuit. i.e. sn20 = 0
            txtDisTotAddOil.Text = "0"
            Exit Sub
        End If


        If Not (CutOilNew > Ft) Then
            ' Suction line carriers oil traps
            Cut = sngSn32 + (CutOilNew - sngSn32)
            If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

                Exit Sub
            ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
                DisOil = (Cut / Per * Oil118)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                Exit Sub
            End If
        End If

        ' For example CutOilNew = 90 and sngSn32 = 30 give 60 rated at the DLTPointer size and 30
        ' at the DLMPointer size.
        CutOilNew = CutOilNew - sngSn32
        Cut = sngSn32

        If Dline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        ElseIf Dline.DISAR(DLTPointer, 0) > 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil118)
        Else

        End If

        If Dline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        ElseIf Dline.DISAR(DLMPointer, 0) > 7 / 8 Then
            DisOilM = (Cut / Per * Oil118)
        Else

        End If
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

    End Sub

    ''' <summary>
    ''' Steps the hot gas bypass total-line size up, reading HgbDline.DISAR but moving the same
    ''' DLTPointer and testing the same DLTSel as the discharge routines.
    ''' </summary>
    Public Sub IncrHgbTotSize()
        strHotGasBypassWarningMessage = ""

        Dim DisOilT, Cut, DisOilM As Single
        Dim CutOilNew As Single

        If DLTSel = 0 Then Exit Sub
        SelectHgbMsg = 0

        ' DLTPointer is shared, so this step also changes the row the discharge total-line
        ' routines read afterwards.
        DLTPointer = DLTPointer + 1
        If DLTPointer > 16 Then
            DLTPointer = 16
            Exit Sub
        End If

        Dim l As Short

        l = DLTPointer
        'Display results
        txtHgbTotSizeOD.Text = Fraction(HgbDline.DISAR(l, 0))
        txtHgbTotEquivFt.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 2), 0))
        txtHgbTotPressureDropPsi.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 3), 1))
        txtHgbTotVelocityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 4), 0))
        txtHgbTotLbsLine.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 5), 1))

        If l = DLTSel = False Then
            lblHgbSuggestedLine.Text = "User Selection"
        ElseIf l = DLTSel = True Then
            lblHgbSuggestedLine.Text = "Program Selection"

        End If
        ' Same limits as the discharge total line: above 3000 sets message 5, below 1000 sets
        ' message 6, only for a user-chosen row.
        If l = DLTSel = False Then
            'Inform the user about the velocity
            If Val(txtHgbTotVelocityFpm.Text) > 3000 Then
                SelectHgbMsg = 5
                SelectHgbWarning(txtHgbTotVelocityFpm.Text)
            ElseIf Val(txtHgbTotVelocityFpm.Text) < 1000 Then 'was 1600
                SelectHgbMsg = 6
                SelectHgbWarning(txtHgbTotVelocityFpm.Text)
            End If
        End If

        ' The oil result is written to the discharge added-oil box and DisOil, replacing whatever
        ' the discharge routines put there. No oil is added within Ft, and Per = 0 guards the
        ' divisions below.
        If sngSn26 <= Ft Or Per = 0.0# Then
            txtDisTotAddOil.Text = "0"
            GoTo CheckHgbMinSize
        ElseIf sngSn3 = sngSn2 Or sngSn32 = 0 Then
            ' The whole excess is rated at the total bypass size when sngSn3 equals sngSn2 or
            ' sngSn32 is 0.
            If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            ElseIf HgbDline.DISAR(DLTPointer, 0) > 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil118
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            End If
        ElseIf sngSn3 <> sngSn2 Then
            CutOilNew = sngSn26 - Ft
        Else ' Suction line runs all oil in circuit. i.e. sn20 = 0
            txtDisTotAddOil.Text = "0"
            Exit Sub
        End If


        ' Cut equals CutOilNew, rated at the HgbDline row under DLMPointer.
        If Not (CutOilNew > Ft) Then
            ' Suction line carriers oil traps
            Cut = sngSn32 + (CutOilNew - sngSn32)
            If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            ElseIf HgbDline.DISAR(DLMPointer, 0) > 7 / 8 Then
                DisOil = (Cut / Per * Oil118)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

                GoTo CheckHgbMinSize
            End If
        End If

        ' Split as in the discharge routines, with sngSn32 taken as the minimum-size share.
        CutOilNew = CutOilNew - sngSn32
        Cut = sngSn32
        If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        ElseIf HgbDline.DISAR(DLTPointer, 0) > 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil118)
        Else

        End If

        If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        ElseIf HgbDline.DISAR(DLMPointer, 0) > 7 / 8 Then
            DisOilM = (Cut / Per * Oil118)
        Else

        End If
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

CheckHgbMinSize:
        ' The bypass minimum size is stepped up only when a net vertical riser is set;
        ' IncrHgbMinSize runs after this routine's own display and oil updates.
        If sngHgbLinNetVertRiserFt = 0 Then Exit Sub
        If sngHGBMin = sngHGBMin Then
            IncrHgbMinSize()
        End If
    End Sub
    ''' <summary>
    ''' Steps the hot gas bypass total-line size down through the shared DLTPointer, shows the row,
    ''' works out the added oil again, and may step the minimum bypass size down too.
    ''' </summary>
    Public Sub DecrHgbTotSize()
        strHotGasBypassWarningMessage = ""
        Dim DisOilT, Cut, DisOilM As Single
        Dim CutOilNew As Single

        If DLTSel = 0 Then Exit Sub
        SelectHgbMsg = 0

        ' Row 1 is the lowest index; reaching 0 puts 1 back and returns before the minimum-size
        ' step.
        DLTPointer = DLTPointer - 1
        If DLTPointer = 0 Then
            DLTPointer = 1
            Exit Sub
        End If

        Dim l As Short

        l = DLTPointer
        txtHgbTotSizeOD.Text = Fraction(HgbDline.DISAR(l, 0))
        txtHgbTotEquivFt.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 2), 0))
        txtHgbTotPressureDropPsi.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 3), 1))
        txtHgbTotVelocityFpm.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 4), 0))
        txtHgbTotLbsLine.Text = Str(RpFunc.RNDNBR(HgbDline.DISAR(l, 5), 1))
        If l = DLTSel = False Then
            lblHgbSuggestedLine.Text = "User Selection"
        ElseIf l = DLTSel = True Then
            lblHgbSuggestedLine.Text = "Program Selection"

        End If
        ' A user-chosen row above 3000 sets message 5 and below 1000 sets message 6.
        If l = DLTSel = False Then
            'Inform the user about the velocity
            If Val(txtHgbTotVelocityFpm.Text) > 3000 Then
                SelectHgbMsg = 5
                SelectHgbWarning(txtHgbTotVelocityFpm.Text)
            ElseIf Val(txtHgbTotVelocityFpm.Text) < 1000 Then 'was 1600
                SelectHgbMsg = 6
                SelectHgbWarning(txtHgbTotVelocityFpm.Text)
            End If
        End If

        ' When sngSn26 <= Ft or Per is 0 this step returns 0 added oil, and that exit skips the
        ' minimum-size step.
        If sngSn26 <= Ft Or Per = 0.0# Then ' If Suction line should contain all ail in circuit no oil traps
            txtDisTotAddOil.Text = "0"
            Exit Sub
        ElseIf sngSn3 = sngSn2 Or sngSn32 = 0 Then
            ' The two branches here jump past the split to the minimum-size step, unlike the first
            ' branch, which returns.
            If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil78
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            ElseIf HgbDline.DISAR(DLTPointer, 0) > 7 / 8 Then
                DisOil = (sngSn26 - Ft) / Per * Oil118
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            End If
        ElseIf sngSn3 <> sngSn2 Then
            CutOilNew = sngSn26 - Ft
        Else ' Suction line runs all oil in circuit. i.e. sn20 = 0
            txtDisTotAddOil.Text = "0"
            Exit Sub
        End If
        ' Cut equals CutOilNew, rated at the HgbDline row under DLMPointer.
        If Not (CutOilNew > Ft) Then
            ' Suction line carriers oil traps
            Cut = sngSn32 + (CutOilNew - sngSn32)
            If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
                DisOil = (Cut / Per * Oil78)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            ElseIf HgbDline.DISAR(DLMPointer, 0) > 7 / 8 Then
                DisOil = (Cut / Per * Oil118)
                txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))
                GoTo CheckHgbMinSize
            End If
        End If

        ' The split gives CutOilNew - sngSn32 at the total bypass size and sngSn32 at the minimum
        ' bypass size.
        CutOilNew = CutOilNew - sngSn32
        Cut = sngSn32

        If HgbDline.DISAR(DLTPointer, 0) <= 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil78)
        ElseIf HgbDline.DISAR(DLTPointer, 0) > 7 / 8 Then
            DisOilT = (CutOilNew / Per * Oil118)
        Else

        End If

        If HgbDline.DISAR(DLMPointer, 0) <= 7 / 8 Then
            DisOilM = (Cut / Per * Oil78)
        ElseIf HgbDline.DISAR(DLMPointer, 0) > 7 / 8 Then
            DisOilM = (Cut / Per * Oil118)
        Else

        End If
        DisOil = DisOilT + DisOilM
        txtDisTotAddOil.Text = Str(RpFunc.RNDNBR(DisOil, 0))

CheckHgbMinSize:
        ' The bypass minimum size is stepped down through DecrHgbMinSize only when
        ' sngHgbLinNetVertRiserFt is nonzero.
        If sngHgbLinNetVertRiserFt = 0 Then Exit Sub
        If sngHGBMin = sngHGBMin Then
            DecrHgbMinSize()
        End If
    End Sub


End Class
