''' <summary>
''' Builds DISAR, a table of 17 rows with one row per pipe size read from Cupipie.xml, holding
''' equivalent lengths, velocities, LbRef values and friction losses for a discharge line. All four
''' subs run the same sequence and differ only in which R22Calc method family they call. The
''' sequence is: diameters and equivalent length, then a first pass, then a pass after the
''' CALCRE-family call at tonnage sn3, then a pass after another such call at tonnage sn2 - sn3.
''' Column 6 then combines friction columns 3 and 7, scaled by capacity and DisPsia. Whenever
''' R22Calc.eflag is 1 after a call, the sub returns at once with DISAR only partly refreshed.
''' </summary>
Public Class HgbDline
    ''' <summary>
    ''' Indexed by size row 0-16 and column 0-11. Column 0 is the outside diameter and 1 the inside
    ''' diameter, both from FIT. Column 2 is the equivalent length with fittings, and 3 is the
    ''' first-pass friction loss plus sn34. Columns 4 and 5 hold first-pass VelFtm and LbRef, and 6
    ''' holds the combined value. Column 7 is the second-pass loss, 8 and 9 hold second-pass
    ''' velocity and LbRef, and 10 and 11 hold third-pass velocity and LbRef. It is public and
    ''' overwritten in place by whichever sub runs.
    ''' </summary>
    Public DISAR(16, 11) As Single
    Dim RPCalcXmlDataSet As New RPCalcXmlDataSet
    Dim RpFunc As New RpFunc
    ''' <summary>
    ''' One instance serves every pass of every sub. Results and the eflag error flag are read from
    ''' it after each call, and any state a CALCRE-family call leaves behind carries into the loops
    ''' that follow it.
    ''' </summary>
    Dim R22Calc As New R22Calc

    Public eflag As Byte
    ''' <summary>
    ''' Reads R22Calc results through its fields LbRef, VelFtm and FrcLoss after Sub-style calls, so
    ''' each field read must come right after the call that fills it for the same row. sn2 and sn3
    ''' serve both as tonnages for CALCRE (sn3, then sn2 - sn3) and as multipliers for column 6.
    ''' </summary>
    Sub DischargeLine(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                      ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, ByVal sn31 As Single, _
                      ByVal sn32 As Single, ByVal sn34 As Single, ByVal DVol As Single, ByVal LBMin As Single, _
                      ByVal DDens As Single, ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                      ByVal DisPsia As Single)
        '  ********************* EMBEDED FUNCTIONS **********************
        Dim SglPitch, AvgVel As Single
        Dim X As Single
        '  C26b
        Dim I As Single
        For I = 0 To 16
            '   **************************************************
            '   GET PIPE DIAMETERS
            DISAR(I, 0) = RPCalcXmlDataSet.FIT(I, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Only the inside diameter in column 1 feeds the later CALCLB and CALCPLOSS calls;
            ' column 0 is stored for the caller.
            DISAR(I, 1) = RPCalcXmlDataSet.FIT(I, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            '   **************************************************
            '   C29 EQUIVALENT LENGTH OF PIPE
            If sn3 = sn2 Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                DISAR(I, 2) = sn26 - sn32
            Else
                DISAR(I, 2) = sn26
            End If
            SglPitch = 27
            AvgVel = 1

            ' Each fitting count multiplies that size's per-fitting value from the same XML row,
            ' so the added length changes with pipe size. For example, 3 long elbows at 2.5 add
            ' 7.5 to the straight length.
            DISAR(I, 2) = DISAR(I, 2) + sn27 * RPCalcXmlDataSet.FIT(I, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn28 * RPCalcXmlDataSet.FIT(I, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn29 * RPCalcXmlDataSet.FIT(I, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn30 * RPCalcXmlDataSet.FIT(I, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn31 * RPCalcXmlDataSet.FIT(I, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        Next I
        '   **************************************************
        '   FLOW RATE FOR EACH DISCHARGE LINE SIZE
        Dim SglNewQ, SglHeadLossFt, SglLength As Single
        Dim TotalFltNbr As Single
        Dim SglId, SglVol As Single
        ' DVol is copied into SglVol before each pass, so every pass starts from the caller's
        ' value.
        SglVol = DVol
        '  C35
        For I = 0 To 16
            '    C36
            If sn3 = sn2 Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                SglLength = sn26 - sn32
            Else
                SglLength = sn26
            End If
            ' SglLength follows the same choice as the straight length in column 2, but without
            ' fitting allowances.
            SglId = DISAR(I, 1)
            ' Each eflag check follows its own call, so a failure stops the sub before this row's
            ' columns are written. This row and every cell not yet filled keep whatever they held
            ' before.
            R22Calc.CALCLB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVEL(SglVol, LBMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' These are field reads, valid only because CALCLB and CALCVEL for this row just ran.
            DISAR(I, 5) = R22Calc.LbRef
            DISAR(I, 4) = R22Calc.VelFtm
        Next I
        '   **************************************************
        '   FRICTION LOSS
        Dim Ps, VelFtsec, HeadLossFt As Single
        Dim SglDens As Single
        Dim SglVis As Single
        Dim SgEqLen As Single
        SglDens = DDens
        SglVis = DVis
        '  C39
        For I = 0 To 16
            SglId = DISAR(I, 1)
            ' Column 4 holds feet per minute, and dividing by 60 gives feet per second for the
            ' loss call; for example, 1200 becomes 20.
            VelFtsec = DISAR(I, 4) / 60
            SgEqLen = DISAR(I, 2)
            ' The first pass uses the column 2 length, fittings included; DVis holds the same
            ' value as SglVis here.
            R22Calc.CALCPLOSS(SglId, VelFtsec, DVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' sn34 is added only to first-pass losses; column 7 below gets no such addition.
            DISAR(I, 3) = R22Calc.FrcLoss + sn34
        Next I
        '   **************************************************
        '   RESERVE CAPACITY SECTION
        Dim E33, SglTons As Single
        SglTons = sn3
        ' The tonnage for the reduced-capacity pass is sn3 alone. The call must come before the
        ' loop below that reads R22Calc state.
        R22Calc.CALCRE(HV, HL, SglTons)
        SglVol = DVol
        '  C44
        For I = 0 To 16
            '    C45b
            If sn32 = 0 Then
                SglLength = sn26
            Else
                SglLength = sn32
            End If
            SglId = DISAR(I, 1)
            R22Calc.CALCLB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' This pass takes R22Calc.LbMin rather than the LBMin argument, so its velocities
            ' depend on the state R22Calc holds at this point. The A, B and C subs pass LBMin here
            ' instead.
            R22Calc.CALCVEL(SglVol, R22Calc.LbMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            DISAR(I, 9) = R22Calc.LbRef
            DISAR(I, 8) = R22Calc.VelFtm
        Next I
        '   **************************************************
        '   capacity friction losses
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 8) / 60
            ' The test here is sn32 > 0, while the loop above tests sn32 = 0. A negative sn32
            ' therefore gives velocities computed over length sn32 but a loss computed over sn26.
            If sn32 > 0 Then
                SgEqLen = sn32
            Else
                SgEqLen = sn26
            End If
            R22Calc.CALCPLOSS(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' The second-pass loss is stored as returned, without sn34.
            DISAR(I, 7) = R22Calc.FrcLoss
        Next I
        '   **************************************************
        '   C49
        SglTons = sn2 - sn3

        ' The tonnage for this pass is the difference between the two capacities, for example 10
        ' and 6 give 4.
        R22Calc.CALCRE(HV, HL, SglTons)
        SglVol = DVol
        '   C51
        For I = 0 To 16
            ' The length here is sn32 with no zero check, so columns 10 and 11 are filled even
            ' when sn32 = 0. Nothing later in this sub reads them.
            SglLength = sn32
            SglId = DISAR(I, 1)
            R22Calc.CALCLB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVEL(SglVol, LBMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            DISAR(I, 11) = R22Calc.LbRef
            DISAR(I, 10) = R22Calc.VelFtm
        Next I

        Dim NewQ, RlsNbr As Single
        ' Column 6 scales each size's first-pass loss by capacity over DisPsia. For example, sn2 =
        ' 10 gives 120000, and a column 3 loss of 2 with DisPsia = 250 gives X = 0.008 and 960
        ' before RNDNBR.
        NewQ = sn2 * 12000
        For I = 0 To 16
            ' This is Single division, so DisPsia = 0 yields infinity or NaN rather than an
            ' exception.
            X = DISAR(I, 3) / DisPsia
            DISAR(I, 6) = NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I

        ' When sn32 is zero, column 6 keeps only the first-pass term and the second-pass addition
        ' is skipped.
        If sn32 = 0 Then Exit Sub

        NewQ = sn3 * 12000
        For I = 0 To 16
            X = DISAR(I, 7) / DisPsia
            ' Continuing the example, sn3 = 6 gives 72000, and a column 7 loss of 1 gives X =
            ' 0.004, adding 288 for a total of 1248.
            DISAR(I, 6) = DISAR(I, 6) + NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
    End Sub
    ''' <summary>
    ''' Runs the same steps and fills the same columns as DischargeLine, but with three differences.
    ''' The A-family R22Calc calls return their results directly, the second pass uses the LBMin
    ''' argument, and the later passes are set up through CALCREA.
    ''' </summary>
    Sub DischargeLineA(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                      ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, ByVal sn31 As Single, _
                      ByVal sn32 As Single, ByVal sn34 As Single, ByVal DVol As Single, ByVal LBMin As Single, _
                      ByVal DDens As Single, ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                      ByVal DisPsia As Single)
        '  ********************* EMBEDED FUNCTIONS **********************
        Dim SglPitch, AvgVel As Single
        Dim X As Single
        '  C26b
        Dim I As Single
        For I = 0 To 16
            '   **************************************************
            '   GET PIPE DIAMETERS
            DISAR(I, 0) = RPCalcXmlDataSet.FIT(I, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 1) = RPCalcXmlDataSet.FIT(I, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            '   **************************************************
            '   C29 EQUIVALENT LENGTH OF PIPE
            If sn3 = sn2 Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                DISAR(I, 2) = sn26 - sn32
            Else
                DISAR(I, 2) = sn26
            End If
            SglPitch = 27
            AvgVel = 1

            DISAR(I, 2) = DISAR(I, 2) + sn27 * RPCalcXmlDataSet.FIT(I, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn28 * RPCalcXmlDataSet.FIT(I, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn29 * RPCalcXmlDataSet.FIT(I, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn30 * RPCalcXmlDataSet.FIT(I, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn31 * RPCalcXmlDataSet.FIT(I, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        Next I
        '   **************************************************
        '   FLOW RATE FOR EACH DISCHARGE LINE SIZE
        Dim SglNewQ, SglHeadLossFt, SglLength As Single
        Dim TotalFltNbr, NewCalcLb, LbMinRef, NewLb, LbRef, NewVelFtm, VelFtsec, VelFtMin As Single
        Dim HeadLossFt, SglTons, SglDens, SglVis As Single
        Dim SglId, SglVol As Single
        SglVol = DVol
        SglDens = DDens
        SglVis = DVis
        '  C35
        For I = 0 To 16
            '    C36
            If sn3 = sn2 Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                SglLength = sn26 - sn32
            Else
                SglLength = sn26
            End If

            SglId = DISAR(I, 1)
            ' Results go into locals and reach DISAR only after both calls pass their eflag
            ' checks, so a failure leaves row I's columns 4 and 5 untouched.
            NewCalcLb = R22Calc.CALCLBA(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub

            NewVelFtm = R22Calc.CALCVELA(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub

            DISAR(I, 5) = NewCalcLb
            DISAR(I, 4) = NewVelFtm
        Next I
        '   **************************************************
        '   FRICTION LOSS
        Dim Ps As Single
        Dim SgEqLen, NewPLoss As Single
        SglDens = DDens
        SglVis = DVis
        '  C39
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 4) / 60
            SgEqLen = DISAR(I, 2)
            ' Unlike DischargeLine, this passes SglVis, which holds the same DVis value.
            NewPLoss = R22Calc.CALCPLOSSA(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            DISAR(I, 3) = NewPLoss + sn34
        Next I
        '   **************************************************
        '   RESERVE CAPACITY SECTION
        '   reverse flow
        SglTons = sn3
        ' The tonnage is sn3 for the reduced-capacity pass, as in DischargeLine, but it goes
        ' through CALCREA.
        R22Calc.CALCREA(HV, HL, SglTons)
        SglVol = DVol
        '   C4
        For I = 0 To 16
            If sn32 = 0 Then
                SglLength = sn26
            Else
                SglLength = sn32
            End If
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBA(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            ' The caller's LBMin is used in every pass here, not R22Calc.LbMin.
            NewVelFtm = R22Calc.CALCVELA(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 9) = NewCalcLb
            DISAR(I, 8) = NewVelFtm
        Next I
        '   **************************************************
        '   capacity friction losses
        SglDens = DDens
        SglVis = DVis
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 8) / 60
            If sn32 > 0 Then
                SgEqLen = sn32
            Else
                SgEqLen = sn26
            End If
            NewPLoss = R22Calc.CALCPLOSSA(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 7) = NewPLoss
        Next I
        '   **************************************************
        '   reverse friction losses
        SglTons = sn2 - sn3
        ' The third pass uses the tonnage difference; for example, 10 and 6 give 4.
        R22Calc.CALCREA(HV, HL, SglTons)
        SglVol = DVol
        '	    C51
        For I = 0 To 16
            ' sn32 is used even when it is zero. Columns 10 and 11 are left for the caller and do
            ' not feed column 6.
            SglLength = sn32
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBA(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            NewVelFtm = R22Calc.CALCVELA(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 11) = NewCalcLb
            DISAR(I, 10) = NewVelFtm
        Next I
        '   **************************************************


        Dim NewQ As Single
        ' Column 6 is computed exactly as in DischargeLine, from columns 3 and 7 over DisPsia.
        NewQ = sn2 * 12000
        For I = 0 To 16
            X = DISAR(I, 3) / DisPsia
            DISAR(I, 6) = NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
        ' Exits before adding the second-pass term when sn32 is zero.
        If sn32 = 0 Then Exit Sub
        NewQ = sn3 * 12000
        For I = 0 To 16
            X = DISAR(I, 7) / DisPsia
            DISAR(I, 6) = DISAR(I, 6) + NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
    End Sub
    ''' <summary>
    ''' Follows the same sequence as DischargeLineA but with the B-family R22Calc methods, including
    ''' CALCREB ahead of the second and third passes.
    ''' </summary>
    Sub DischargeLineB(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                          ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, ByVal sn31 As Single, _
                          ByVal sn32 As Single, ByVal sn34 As Single, ByVal DVol As Single, ByVal LBMin As Single, _
                          ByVal DDens As Single, ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                          ByVal DisPsia As Single)
        '  ********************* EMBEDED FUNCTIONS **********************
        Dim SglPitch, AvgVel As Single
        Dim X As Single
        '  C26b
        Dim I As Single
        For I = 0 To 16
            '   **************************************************
            '   GET PIPE DIAMETERS
            DISAR(I, 0) = RPCalcXmlDataSet.FIT(I, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 1) = RPCalcXmlDataSet.FIT(I, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            '   **************************************************
            '   C29 EQUIVALENT LENGTH OF PIPE
            If sn3 = sn2 Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                DISAR(I, 2) = sn26 - sn32
            Else
                DISAR(I, 2) = sn26
            End If
            SglPitch = 27
            AvgVel = 1

            DISAR(I, 2) = DISAR(I, 2) + sn27 * RPCalcXmlDataSet.FIT(I, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn28 * RPCalcXmlDataSet.FIT(I, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn29 * RPCalcXmlDataSet.FIT(I, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn30 * RPCalcXmlDataSet.FIT(I, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn31 * RPCalcXmlDataSet.FIT(I, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        Next I

        '   **************************************************
        '   FLOW RATE FOR EACH DISCHARGE LINE SIZE
        Dim SglNewQ, SglHeadLossFt, SglLength, TotalFltNbr As Single
        Dim NewCalcLb, LbMinRef, NewLb, LbRef, NewVelFtm, VelFtsec, VelFtMin As Single
        Dim HeadLossFt, SglTons, SglDens, SglVis As Single
        Dim SglId, SglVol As Single
        SglVol = DVol
        '  C35
        For I = 0 To 16
            '   C36
            If sn3 = sn2 Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                SglLength = sn26 - sn32
            Else
                SglLength = sn26
            End If
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub

            NewVelFtm = R22Calc.CALCVELB(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub

            DISAR(I, 5) = NewCalcLb
            DISAR(I, 4) = NewVelFtm
        Next I
        '   **************************************************
        '   FRICTION LOSS
        Dim Ps As Single
        Dim SgEqLen, NewPLoss As Single
        SglDens = DDens
        SglVis = DVis
        '  39
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 4) / 60
            SgEqLen = DISAR(I, 2)
            ' The first-pass loss is given DVis directly, while the second-pass call below uses
            ' SglVis, which holds the same value.
            NewPLoss = R22Calc.CALCPLOSSB(SglId, VelFtsec, DVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 3) = NewPLoss + sn34
        Next I
        '   **************************************************
        '   RESERVE CAPACITY SECTION
        '   reverse flow
        SglTons = sn3

        ' Runs before the loop, so any R22Calc state it sets applies to every row of the sn3 pass.
        R22Calc.CALCREB(HV, HL, SglTons)
        SglVol = DVol
        '   C44
        For I = 0 To 16
            '    C45b
            If sn32 = 0 Then
                SglLength = sn26
            Else
                SglLength = sn32
            End If
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            ' Uses the LBMin argument, as DischargeLineA does.
            NewVelFtm = R22Calc.CALCVELB(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 9) = NewCalcLb
            DISAR(I, 8) = NewVelFtm
        Next I
        '   **************************************************
        '   capacity friction losses
        SglDens = DDens
        SglVis = DVis
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 8) / 60
            If sn32 > 0 Then
                SgEqLen = sn32
            Else
                SgEqLen = sn26
            End If
            NewPLoss = R22Calc.CALCPLOSSB(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 7) = NewPLoss
        Next I
        '   **************************************************
        '   reverse friction losses
        SglTons = sn2 - sn3
        ' Called again with sn2 - sn3 ahead of the third pass; for example, 10 and 6 give 4.
        R22Calc.CALCREB(HV, HL, SglTons)
        SglVol = DVol
        '   C51
        For I = 0 To 16
            ' As in the other subs, sn32 is taken without a zero check, and the results go only to
            ' columns 10 and 11.
            SglLength = sn32
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBB(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            NewVelFtm = R22Calc.CALCVELB(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 11) = NewCalcLb
            DISAR(I, 10) = NewVelFtm
        Next I
        '   **************************************************

        Dim NewQ As Single
        NewQ = sn2 * 12000
        For I = 0 To 16
            X = DISAR(I, 3) / DisPsia
            DISAR(I, 6) = NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
        ' When sn32 is 0, column 6 holds only the first-pass term.
        If sn32 = 0 Then Exit Sub
        NewQ = sn3 * 12000
        For I = 0 To 16
            X = DISAR(I, 7) / DisPsia
            DISAR(I, 6) = DISAR(I, 6) + NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
    End Sub
    ''' <summary>
    ''' Follows the same sequence as DischargeLineA but with the C-family methods CALCLBC, CALCVELC,
    ''' CALCPLOSSC and CALCREC.
    ''' </summary>
    Sub DischargeLineC(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn26 As Single, ByVal sn27 As Single, _
                         ByVal sn28 As Single, ByVal sn29 As Single, ByVal sn30 As Single, ByVal sn31 As Single, _
                         ByVal sn32 As Single, ByVal sn34 As Single, ByVal DVol As Single, ByVal LBMin As Single, _
                         ByVal DDens As Single, ByVal DVis As Single, ByVal HV As Single, ByVal HL As Single, _
                         ByVal DisPsia As Single)
        '  ********************* EMBEDED FUNCTIONS **********************
        Dim SglPitch, AvgVel As Single
        Dim X As Single
        '  C26b
        Dim I As Single
        For I = 0 To 16
            '   **************************************************
            '   GET PIPE DIAMETERS
            DISAR(I, 0) = RPCalcXmlDataSet.FIT(I, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 1) = RPCalcXmlDataSet.FIT(I, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            '   **************************************************
            '   C29 EQUIVALENT LENGTH OF PIPE
            If sn3 = sn2 Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                DISAR(I, 2) = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                DISAR(I, 2) = sn26 - sn32
            Else
                DISAR(I, 2) = sn26
            End If
            SglPitch = 27
            AvgVel = 1

            DISAR(I, 2) = DISAR(I, 2) + sn27 * RPCalcXmlDataSet.FIT(I, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn28 * RPCalcXmlDataSet.FIT(I, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn29 * RPCalcXmlDataSet.FIT(I, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn30 * RPCalcXmlDataSet.FIT(I, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            DISAR(I, 2) = DISAR(I, 2) + sn31 * RPCalcXmlDataSet.FIT(I, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        Next I
        '   **************************************************
        '   FLOW RATE FOR EACH DISCHARGE LINE SIZE
        Dim SglNewQ, SglHeadLossFt, SglLength, TotalFltNbr As Single
        Dim NewCalcLb, LbMinRef, NewLb, LbRef, NewVelFtm, VelFtsec, VelFtMin As Single
        Dim HeadLossFt, SglTons, SglDens, SglVis As Single
        Dim SglId, SglVol As Single
        SglVol = DVol
        '  C35
        For I = 0 To 16
            '    C36
            If sn3 = sn2 Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn26 = sn32) Then
                SglLength = sn26
            ElseIf (sn3 <> sn2) And (sn32 > 0) Then
                SglLength = sn26 - sn32
            Else
                SglLength = sn26
            End If
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBC(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub

            NewVelFtm = R22Calc.CALCVELC(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 5) = NewCalcLb
            DISAR(I, 4) = NewVelFtm
        Next I
        '   **************************************************
        '   FRICTION LOSS
        Dim Ps As Single
        Dim SgEqLen, NewPLoss As Single
        SglDens = DDens
        SglVis = DVis
        '  C39
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 4) / 60
            SgEqLen = DISAR(I, 2)
            ' The first-pass loss is computed over column 2, fittings included, and sn34 is added
            ' on the next line.
            NewPLoss = R22Calc.CALCPLOSSC(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 3) = NewPLoss + sn34
        Next I
        '   **************************************************
        '   RESERVE CAPACITY SECTION
        '   reverse flow
        SglTons = sn3

        ' The set-up for the sn3 pass comes before the loop that relies on it.
        R22Calc.CALCREC(HV, HL, SglTons)
        SglVol = DVol
        '   C4
        For I = 0 To 16
            '    C45b
            If sn32 = 0 Then
                SglLength = sn26
            Else
                SglLength = sn32
            End If
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBC(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            ' Uses the LBMin argument, not R22Calc.LbMin.
            NewVelFtm = R22Calc.CALCVELC(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 9) = NewCalcLb
            DISAR(I, 8) = NewVelFtm
        Next I
        '   **************************************************
        '   capacity friction losses
        SglDens = DDens
        SglVis = DVis
        For I = 0 To 16
            SglId = DISAR(I, 1)
            VelFtsec = DISAR(I, 8) / 60
            If sn32 > 0 Then
                SgEqLen = sn32
            Else
                SgEqLen = sn26
            End If
            NewPLoss = R22Calc.CALCPLOSSC(SglId, VelFtsec, SglVis, SgEqLen, SglDens)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 7) = NewPLoss
        Next I
        '   **************************************************
        '   reverse friction losses
        SglTons = sn2 - sn3
        ' Tonnage sn2 - sn3 for the third pass.
        R22Calc.CALCREC(HV, HL, SglTons)
        SglVol = DVol
        '   C51
        For I = 0 To 16
            ' sn32 is used without a zero check, and the results land in columns 10 and 11 only.
            SglLength = sn32
            SglId = DISAR(I, 1)
            NewCalcLb = R22Calc.CALCLBC(SglId, SglLength, SglVol)
            If R22Calc.eflag = 1 Then Exit Sub
            NewVelFtm = R22Calc.CALCVELC(SglVol, LBMin)
            If R22Calc.eflag = 1 Then Exit Sub
            DISAR(I, 11) = NewCalcLb
            DISAR(I, 10) = NewVelFtm
        Next I
        '   **************************************************

        Dim NewQ As Single
        ' Uses the same column 6 rule as the other subs: capacity times loss over DisPsia, passed
        ' through RNDNBR.
        NewQ = sn2 * 12000
        For I = 0 To 16
            X = DISAR(I, 3) / DisPsia
            DISAR(I, 6) = NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
        ' With sn32 at zero, the second-pass term is not added.
        If sn32 = 0 Then Exit Sub
        NewQ = sn3 * 12000
        For I = 0 To 16
            X = DISAR(I, 7) / DisPsia
            DISAR(I, 6) = DISAR(I, 6) + NewQ * X
            DISAR(I, 6) = RpFunc.RNDNBR(DISAR(I, 6), 0)
        Next I
    End Sub
End Class
