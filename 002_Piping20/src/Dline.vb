''' <summary>
''' Fills the 17-row by 12-column table DISAR for a discharge line, one row per pipe size taken from
''' Cupipie.xml. Each row gets diameters, an equivalent length, friction losses, velocity and flow
''' figures from three flow passes, and a combined capacity loss. Each of the four public routines
''' runs the same series of loops over rows 0 to 16. They differ mainly in which R22Calc variants
''' they call and in whether results are read back from R22Calc fields or taken from return values.
''' Order matters: column 2 and column 4 are filled before the first friction loop reads them,
''' column 8 before the second, and CALCRE or a variant is called with a new lr before the second
''' and third flow passes. All four routines share one R22Calc instance, and a raised R22Calc.eflag
''' ends the routine at once.
''' </summary>
Public Class Dline
    ''' <summary>
    ''' Columns as filled below: 0 OdIn and 1 IdIn from the table, 2 equivalent length, 3 and 7
    ''' friction losses, 4/5, 8/9 and 10/11 the velocity and flow figures of the three passes, and 6
    ''' the capacity loss; every call overwrites it.
    ''' </summary>
    Public DISAR(16, 11) As Single ' 17 Disc Lines, 12 info

    'Define the array for the PIPEDIAMETER
    Dim RPCalcXmlDataSet As New RPCalcXmlDataSet
    Dim RpFunc As New RpFunc
    ''' <summary>
    ''' One instance is shared by all four routines; its eflag is checked after every calculation
    ''' call, and in DischargeLine its FrcLoss, LbRef and VelFtm fields are read right after the
    ''' call that precedes them.
    ''' </summary>
    Dim R22Calc As New R22Calc
    Public eflag As Byte 'Error flag
    ''' <summary>
    ''' Reads each result from R22Calc fields immediately after the call, before the next R22Calc
    ''' call, so moving a read past another call changes which value is stored.
    ''' </summary>
    Public Sub DischargeLine(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                                ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, _
                                ByVal sn31 As Single, ByVal sn32 As Single, ByVal sn34 As Single, _
                                ByVal DVol As Single, ByVal LBMin As Single, ByVal DDens As Single, _
                                ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                                ByVal DisPsia As Single) ' Test Conditions

        'Define Dummy Vareiables
        Dim ir, jr, mr, lr, nr, Vol, HLB, DeltaP, NomCap, EqLen, VELL, pipei, FF As Single
        Dim PipeDen, ViSID As Single

        'Define BLANK row, segment 2 and segment 3 of Discharge Line array
        For ir = 0 To 16
            DISAR(ir, 0) = RPCalcXmlDataSet.FIT(ir, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 1) = RPCalcXmlDataSet.FIT(ir, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Starts from sn26 less the magnitude of sn32, then adds each fitting count times that
            ' size's table value; e.g. sn26 = 100, sn32 = 30 and sn27 = 2 with Elbow90DegLong =
            ' 1.5 give 100 - 30 + 3 = 73 before the other fittings.
            DISAR(ir, 2) = sn26 - Math.Abs(sn32)
            FF = 27
            ' Exit For ends this loop after its first iteration, so each fitting term is added
            ' exactly once per row whatever FF holds.
            For jr = 1 To FF
                DISAR(ir, 2) += sn27 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn28 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn29 * RPCalcXmlDataSet.FIT(ir, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn30 * RPCalcXmlDataSet.FIT(ir, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn31 * RPCalcXmlDataSet.FIT(ir, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                Exit For
            Next
        Next
        Vol = DVol
        For ir = 0 To 16
            ' Chooses HLB for the first pass: sn26 when sn2 equals sn3, otherwise sn26 - sn32 when
            ' sn32 > 0; e.g. sn26 = 100 and sn32 = 30 give HLB = 70.
            If sn3 = sn2 Then
                HLB = sn26
            Else
                ' Inside this Else, (sn3 = sn2) = False always holds, so only the second test
                ' decides; sn26 = sn32 is checked first and wins when both match, and it replaces
                ' the row's equivalent length with plain sn26, dropping the fitting terms.
                If sn3 = sn2 = False And sn26 = sn32 Then
                    DISAR(ir, 2) = sn26
                ElseIf sn3 = sn2 = False And sn32 > 0 Then
                    HLB = sn26 - sn32
                Else
                    HLB = sn26
                End If
            End If
            pipei = DISAR(ir, 1)
            ' Vol is passed on every row but reset only before each pass. Each pass therefore
            ' starts from DVol.
            Call R22Calc.CALCLB(pipei, HLB, Vol) 'Calculates Rro.lbtot and Rro.eflag
            ' Any eflag = 1 ends the whole routine; rows already done keep their new values and
            ' every later row and column keeps what an earlier call left in DISAR.
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                Call R22Calc.CALCVEL(Vol, LBMin) 'Calculates Rro.velftm, Rro.lbmin, Rro.eflag and Rro.Lbref
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else 'eflag = 0
                    ' Column 4 is the velocity the first friction loop below divides by 60.
                    DISAR(ir, 5) = R22Calc.LbRef
                    DISAR(ir, 4) = R22Calc.VelFtm
                    'Go back and increment ir
                End If
            End If
        Next
        For ir = 0 To 16
            PipeDen = DDens
            ViSID = DVis
            pipei = DISAR(ir, 1)
            ' Column 4 divided by 60, e.g. 1200 gives 20, is passed to CALCPLOSS with the row's
            ' inside diameter and the column 2 length.
            VELL = DISAR(ir, 4) / 60
            EqLen = DISAR(ir, 2)
            Call R22Calc.CALCPLOSS(pipei, VELL, DVis, EqLen, PipeDen) 'Calculate Rro.frcloss and Rro.eflag
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                ' sn34 is added only to this first friction loss, not to column 7; column 3 then
                ' drives the first capacity term.
                DISAR(ir, 3) = R22Calc.FrcLoss + sn34
                'Increment ir back to top
            End If
        Next

        lr = sn3
        ' lr = sn3 goes to CALCRE before the second flow pass, which then runs on whatever state
        ' R22Calc holds after this call.
        Call R22Calc.CALCRE(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            ' Second pass HLB is sn32 when nonzero, otherwise sn26.
            If sn32 = 0 Then
                HLB = sn26
            Else
                HLB = sn32
            End If
            pipei = DISAR(ir, 1)
            Call R22Calc.CALCLB(pipei, HLB, Vol) 'Calculates Rro.lbtot and Rro.eflag
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                ' Here and in the third pass the minimum is R22Calc.LbMin as it stands now, not
                ' the LBMin argument used in the first pass.
                Call R22Calc.CALCVEL(Vol, R22Calc.LbMin) 'R22
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else 'eflag = 0
                    DISAR(ir, 9) = R22Calc.LbRef
                    DISAR(ir, 8) = R22Calc.VelFtm
                    'Go back and increment ir
                End If
            End If
        Next
        For ir = 0 To 16

            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 8) / 60
            'sn32 means vapor return line passes through liquid line
            If sn32 > 0 Then
                ' This loop uses the bare length sn32 or sn26, with no fitting terms and no sn34.
                EqLen = sn32
            Else
                EqLen = sn26
            End If
            ' ViSID and PipeDen still hold DVis and DDens from the first friction loop.
            Call R22Calc.CALCPLOSS(pipei, VELL, ViSID, EqLen, PipeDen)

            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 7) = R22Calc.FrcLoss
                'Go back and increment ir
            End If
        Next
        lr = sn2 - sn3
        ' lr becomes sn2 - sn3 for the third pass, e.g. sn2 = 5 and sn3 = 3 give 2.
        Call R22Calc.CALCRE(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            ' HLB is sn32 on every row, even when sn32 is 0; columns 10 and 11 are filled but are
            ' not part of the capacity sum below.
            HLB = sn32
            pipei = DISAR(ir, 1)
            Call R22Calc.CALCLB(pipei, HLB, Vol) 'Calculates Rro.lbtot and Rro.eflag
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                Call R22Calc.CALCVEL(Vol, R22Calc.LbMin) 'Calculate Rro.velftm, Rro.lbmin, Rro.eflag and Rro.Lbref
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else 'eflag = 0
                    DISAR(ir, 11) = R22Calc.LbRef
                    DISAR(ir, 10) = R22Calc.VelFtm
                    'Go back and increment ir
                End If
            End If
        Next

        NomCap = sn2 * 12000

        For ir = 0 To 16
            DeltaP = DISAR(ir, 3) / DisPsia
            ' DeltaP is column 3 over DisPsia; e.g. sn2 = 5 gives NomCap 60000, and column 3 = 2
            ' with DisPsia = 300 gives 400 before RNDNBR with 0; a DisPsia of 0 gives an infinite
            ' or NaN Single rather than an exception.
            DISAR(ir, 6) = NomCap * DeltaP
            DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
        Next ir
        ' With sn32 = 0, column 6 holds only the first term and column 7 is ignored.
        If sn32 = 0 Then
            Exit Sub
        Else
            NomCap = sn3 * 12000
            For ir = 0 To 16
                DeltaP = DISAR(ir, 7) / DisPsia
                ' Adds sn3 * 12000 * column 7 / DisPsia to the already rounded first term and
                ' rounds again; e.g. sn3 = 3, column 7 = 1 and DisPsia = 300 add 120, so 400
                ' becomes 520.
                DISAR(ir, 6) = DISAR(ir, 6) + (NomCap * DeltaP)
                DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
            Next ir
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same loops and column layout as DischargeLine, but CALCLBA, CALCVELA and CALCPLOSSA return
    ''' their results, which are stored directly; only eflag and LbMin are still read from R22Calc,
    ''' and CALCREA takes the place of CALCRE.
    ''' </summary>
    Public Sub DischargeLineA(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                                ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, _
                                ByVal sn31 As Single, ByVal sn32 As Single, ByVal sn34 As Single, _
                                ByVal DVol As Single, ByVal LBMin As Single, ByVal DDens As Single, _
                                ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                                ByVal DisPsia As Single) ' Test Conditions

        'Define Dummy Vareiables
        Dim ir, jr, mr, lr, Vol, HLB, DeltaP, NomCap, EqLen, VELL, pipei, FF As Single
        Dim LBTOTEST, VELFTMEST, VELLEST, FRCLOSSEST, RESTEST As Single
        Dim PipeDen, ViSID As Single

        'Define BLANK row, segment 2 and segment 3 of Discharge Line array
        For ir = 0 To 16
            DISAR(ir, 0) = RPCalcXmlDataSet.FIT(ir, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 1) = RPCalcXmlDataSet.FIT(ir, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 2) = sn26 - Math.Abs(sn32)
            FF = 27
            For jr = 1 To FF
                DISAR(ir, 2) += sn27 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn28 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn29 * RPCalcXmlDataSet.FIT(ir, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn30 * RPCalcXmlDataSet.FIT(ir, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn31 * RPCalcXmlDataSet.FIT(ir, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                Exit For
            Next
        Next
        Vol = DVol
        ' Set before the first pass, which does not use them; the first friction loop sets them
        ' again on every row.
        PipeDen = DDens
        ViSID = DVis
        For ir = 0 To 16
            If sn3 = sn2 Then
                HLB = sn26
            Else
                If sn3 = sn2 = False And sn26 = sn32 Then
                    DISAR(ir, 2) = sn26
                ElseIf sn3 = sn2 = False And sn32 > 0 Then
                    HLB = sn26 - sn32
                Else
                    HLB = sn26
                End If
            End If
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBA(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                ' Vol is the value after CALCLBA, which takes it by reference if that routine
                ' changes it. The return values go into columns 5 and 4.
                VELFTMEST = R22Calc.CALCVELA(Vol, LBMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 5) = LBTOTEST
                    DISAR(ir, 4) = VELFTMEST
                End If
            End If
        Next
        For ir = 0 To 16

            PipeDen = DDens
            ViSID = DVis
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 4) / 60
            EqLen = DISAR(ir, 2)
            ' The returned loss plus sn34 forms column 3, as in DischargeLine.
            FRCLOSSEST = R22Calc.CALCPLOSSA(pipei, VELL, ViSID, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 3) = FRCLOSSEST + sn34
            End If
        Next

        lr = sn3
        ' CALCREA with lr = sn3 precedes the second pass, mirroring CALCRE in DischargeLine.
        Call R22Calc.CALCREA(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            If sn32 = 0 Then
                HLB = sn26
            Else
                HLB = sn32
            End If
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBA(pipei, HLB, Vol) 'Calculates Rro.lbtot and Rro.eflag
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                ' The minimum again comes from R22Calc.LbMin, not the LBMin argument.
                VELFTMEST = R22Calc.CALCVELA(Vol, R22Calc.LbMin) 'R22
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 9) = LBTOTEST
                    DISAR(ir, 8) = VELFTMEST
                End If
            End If
        Next

        ' Reset before the second friction loop, which uses EqLen = sn32 when positive, else sn26,
        ' with no fittings.
        PipeDen = DDens
        ViSID = DVis
        For ir = 0 To 16
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 8) / 60
            If sn32 > 0 Then
                EqLen = sn32
            Else
                EqLen = sn26
            End If
            FRCLOSSEST = R22Calc.CALCPLOSSA(pipei, VELL, ViSID, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 7) = FRCLOSSEST
            End If
        Next

        lr = sn2 - sn3
        Call R22Calc.CALCREA(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            ' Third pass, HLB = sn32 on every row; results go to columns 11 and 10.
            HLB = sn32
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBA(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELA(Vol, R22Calc.LbMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 11) = LBTOTEST
                    DISAR(ir, 10) = VELFTMEST
                End If
            End If
        Next

        NomCap = sn2 * 12000

        For ir = 0 To 16
            DeltaP = DISAR(ir, 3) / DisPsia
            DISAR(ir, 6) = NomCap * DeltaP
            DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
        Next ir
        ' Column 7 enters column 6 only when sn32 is not 0.
        If sn32 = 0 Then
            Exit Sub
        Else
            NomCap = sn3 * 12000
            For ir = 0 To 16
                DeltaP = DISAR(ir, 7) / DisPsia
                DISAR(ir, 6) = DISAR(ir, 6) + (NomCap * DeltaP)
                DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
            Next ir
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same loops and layout again, using CALCLBB, CALCVELB, CALCPLOSSB and CALCREB and storing
    ''' their return values.
    ''' </summary>
    Public Sub DischargeLineB(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                                ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, _
                                ByVal sn31 As Single, ByVal sn32 As Single, ByVal sn34 As Single, _
                                ByVal DVol As Single, ByVal LBMin As Single, ByVal DDens As Single, _
                                ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                                ByVal DisPsia As Single) ' Test Conditions

        'Define Dummy Vareiables
        Dim ir, jr, mr, lr, Vol, HLB, DeltaP, NomCap, EqLen, VELL, pipei, FF As Single
        Dim LBTOTEST, VELFTMEST, VELLEST, FRCLOSSEST, RESTEST As Single
        Dim PipeDen, ViSID As Single

        'Define BLANK row, segment 2 and segment 3 of Discharge Line array
        For ir = 0 To 16
            DISAR(ir, 0) = RPCalcXmlDataSet.FIT(ir, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 1) = RPCalcXmlDataSet.FIT(ir, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 2) = sn26 - Math.Abs(sn32)
            FF = 27
            For jr = 1 To FF
                DISAR(ir, 2) += sn27 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn28 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn29 * RPCalcXmlDataSet.FIT(ir, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn30 * RPCalcXmlDataSet.FIT(ir, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn31 * RPCalcXmlDataSet.FIT(ir, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                Exit For
            Next
        Next
        Vol = DVol
        For ir = 0 To 16
            If sn3 = sn2 Then
                HLB = sn26
            Else
                If sn3 = sn2 = False And sn26 = sn32 Then
                    DISAR(ir, 2) = sn26
                ElseIf sn3 = sn2 = False And sn32 > 0 Then
                    HLB = sn26 - sn32
                Else
                    HLB = sn26
                End If
            End If
            pipei = DISAR(ir, 1)

            LBTOTEST = R22Calc.CALCLBB(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELB(Vol, LBMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 5) = LBTOTEST
                    DISAR(ir, 4) = VELFTMEST
                End If
            End If
        Next
        For ir = 0 To 16

            PipeDen = DDens
            ViSID = DVis
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 4) / 60
            EqLen = DISAR(ir, 2)
            ' DVis is passed directly here; it equals ViSID set two lines above.
            FRCLOSSEST = R22Calc.CALCPLOSSB(pipei, VELL, DVis, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 3) = FRCLOSSEST + sn34
            End If
        Next

        lr = sn3
        ' CALCREB receives lr = sn3 before the second pass and sn2 - sn3 before the third.
        Call R22Calc.CALCREB(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            If sn32 = 0 Then
                HLB = sn26
            Else
                HLB = sn32
            End If
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBB(pipei, HLB, Vol) 'Calculates Rro.lbtot and Rro.eflag
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELB(Vol, R22Calc.LbMin) 'R22
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 9) = LBTOTEST
                    DISAR(ir, 8) = VELFTMEST
                End If
            End If
        Next
        PipeDen = DDens
        ViSID = DVis
        For ir = 0 To 16
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 8) / 60
            If sn32 > 0 Then
                EqLen = sn32
            Else
                EqLen = sn26
            End If
            FRCLOSSEST = R22Calc.CALCPLOSSB(pipei, VELL, ViSID, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 7) = FRCLOSSEST
            End If
        Next
        lr = sn2 - sn3
        Call R22Calc.CALCREB(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            ' HLB = sn32 for every row of the third pass, including when sn32 is 0.
            HLB = sn32
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBB(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELB(Vol, R22Calc.LbMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 11) = LBTOTEST
                    DISAR(ir, 10) = VELFTMEST
                End If
            End If
        Next

        NomCap = sn2 * 12000

        For ir = 0 To 16

            DeltaP = DISAR(ir, 3) / DisPsia
            DISAR(ir, 6) = NomCap * DeltaP
            DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
        Next ir
        ' Only the first capacity term remains when sn32 = 0.
        If sn32 = 0 Then
            Exit Sub
        Else
            NomCap = sn3 * 12000
            For ir = 0 To 16
                DeltaP = DISAR(ir, 7) / DisPsia
                DISAR(ir, 6) = DISAR(ir, 6) + (NomCap * DeltaP)
                DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
            Next ir
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same again with CALCLBC, CALCVELC, CALCPLOSSC and CALCREC; since all four routines overwrite
    ''' the same DISAR, its contents reflect the routine called last.
    ''' </summary>
    Public Sub DischargeLineC(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                                ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, _
                                ByVal sn31 As Single, ByVal sn32 As Single, ByVal sn34 As Single, _
                                ByVal DVol As Single, ByVal LBMin As Single, ByVal DDens As Single, _
                                ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                                ByVal DisPsia As Single) ' Test Conditions

        'Define Dummy Vareiables
        Dim ir, jr, mr, lr, Vol, HLB, DeltaP, NomCap, EqLen, VELL, pipei, FF As Single
        Dim LBTOTEST, VELFTMEST, VELLEST, FRCLOSSEST, RESTEST As Single
        Dim PipeDen, ViSID As Single

        'Define BLANK row, segment 2 and segment 3 of Discharge Line array
        For ir = 0 To 16
            DISAR(ir, 0) = RPCalcXmlDataSet.FIT(ir, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 1) = RPCalcXmlDataSet.FIT(ir, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(ir, 2) = sn26 - Math.Abs(sn32)
            FF = 27
            For jr = 1 To FF
                DISAR(ir, 2) += sn27 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn28 * RPCalcXmlDataSet.FIT(ir, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn29 * RPCalcXmlDataSet.FIT(ir, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn30 * RPCalcXmlDataSet.FIT(ir, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                DISAR(ir, 2) += sn31 * RPCalcXmlDataSet.FIT(ir, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
                Exit For
            Next
        Next
        Vol = DVol
        For ir = 0 To 16
            If sn3 = sn2 Then
                HLB = sn26
            Else
                If sn3 = sn2 = False And sn26 = sn32 Then
                    DISAR(ir, 2) = sn26
                ElseIf sn3 = sn2 = False And sn32 > 0 Then
                    HLB = sn26 - sn32
                Else
                    HLB = sn26
                End If
            End If
            pipei = DISAR(ir, 1)

            ' A failure in either this call or CALCVELC leaves the row's columns 5 and 4
            ' unwritten.
            LBTOTEST = R22Calc.CALCLBC(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELC(Vol, LBMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 5) = LBTOTEST
                    DISAR(ir, 4) = VELFTMEST
                End If
            End If
        Next
        For ir = 0 To 16

            PipeDen = DDens
            ViSID = DVis
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 4) / 60
            EqLen = DISAR(ir, 2)
            FRCLOSSEST = R22Calc.CALCPLOSSC(pipei, VELL, ViSID, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 3) = FRCLOSSEST + sn34
            End If
        Next

        lr = sn3
        ' lr = sn3 for the second pass; the third pass below uses sn2 - sn3.
        Call R22Calc.CALCREC(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            If sn32 = 0 Then
                HLB = sn26
            Else
                HLB = sn32
            End If
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBC(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELC(Vol, R22Calc.LbMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 9) = LBTOTEST
                    DISAR(ir, 8) = VELFTMEST
                End If
            End If
        Next
        PipeDen = DDens
        ViSID = DVis
        For ir = 0 To 16
            pipei = DISAR(ir, 1)
            VELL = DISAR(ir, 8) / 60
            If sn32 > 0 Then
                EqLen = sn32
            Else
                EqLen = sn26
            End If
            FRCLOSSEST = R22Calc.CALCPLOSSC(pipei, VELL, ViSID, EqLen, PipeDen)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                DISAR(ir, 7) = FRCLOSSEST
            End If
        Next
        lr = sn2 - sn3
        Call R22Calc.CALCREC(HV, HL, lr)

        Vol = DVol
        For ir = 0 To 16
            ' Third pass, HLB = sn32 on every row, filling columns 11 and 10.
            HLB = sn32
            pipei = DISAR(ir, 1)
            LBTOTEST = R22Calc.CALCLBC(pipei, HLB, Vol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            Else
                VELFTMEST = R22Calc.CALCVELC(Vol, R22Calc.LbMin)
                If R22Calc.eflag = 1 Then
                    Exit Sub
                Else
                    DISAR(ir, 11) = LBTOTEST
                    DISAR(ir, 10) = VELFTMEST
                End If
            End If
        Next

        NomCap = sn2 * 12000

        For ir = 0 To 16

            DeltaP = DISAR(ir, 3) / DisPsia
            DISAR(ir, 6) = NomCap * DeltaP
            DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
        Next ir
        ' With sn32 = 0 the routine ends here and column 6 rests on column 3 alone.
        If sn32 = 0 Then
            Exit Sub
        Else
            NomCap = sn3 * 12000
            For ir = 0 To 16
                DeltaP = DISAR(ir, 7) / DisPsia
                ' Adds the second term, NomCap = sn3 * 12000 times column 7 over DisPsia, then
                ' rounds with RNDNBR and 0 again.
                DISAR(ir, 6) = DISAR(ir, 6) + (NomCap * DeltaP)
                DISAR(ir, 6) = RpFunc.RNDNBR(DISAR(ir, 6), 0)
            Next ir
            Exit Sub
        End If
    End Sub
End Class
