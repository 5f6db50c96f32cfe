''' <summary>
''' Fills rows 0 to 16 of the shared SUCAR array with a suction-line sizing table, one row per pipe
''' size returned by RPCalcXmlDataSet.FIT from Cupipie.xml. The four public methods follow the same
''' sequence but call different R22Calc variants (plain, A, B, C). Each method loads diameters and
''' an equivalent length per row, then runs passes over all rows: a first flow and velocity pass and
''' its pressure losses, a CALCRE call with a second pass and its losses, another CALCRE call with a
''' third pass, and finally a capacity-scaled figure in column 6. Every R22Calc call is followed by
''' a test of R22Calc.eflag, and a value of 1 ends the method at once. SUCAR is a field that is
''' never cleared, so cells not reached after such an exit keep the values from the previous call,
''' and callers read the results from SUCAR after the method returns.
''' </summary>
Public Class Sline
    
    ''' <summary>
    ''' Result table shared by all four methods; only rows 0 to 16 are written. Columns: 0 outside
    ''' diameter, 1 inside diameter, 2 equivalent length, 3 FrcLoss plus sn25, 6 the capacity
    ''' figure, 7, 14 and 15 further losses, and 16 the LbRef for length |sn23| (SuctionLine and
    ''' SuctionLineC only). The pairs 4/5, 8/9 and 10/11 hold VelFtm and LbRef from the three flow
    ''' passes.
    ''' </summary>
    Public SUCAR(17, 17) As Single
    ''' <summary>
    ''' Holds the loss-to-SucPsia ratio of the row being processed in the last two loops.
    ''' </summary>
    Dim Buff0 As Single
    ''' <summary>
    ''' Set to sn2 or sn3 times 12000 just before the loop that uses it, so sn2 = 5 gives 60000.
    ''' </summary>
    Dim NomCap As Single
    Public eflag As Byte
    ''' <summary>
    ''' Results come back through its properties (LbRef, VelFtm, FrcLoss, LbMin, eflag), so each
    ''' read must come after the call it belongs to and before the next call overwrites it.
    ''' </summary>
    Dim R22Calc As R22Calc = New R22Calc
    Dim R22Sub As R22Sub = New R22Sub
    Dim RpFunc As RpFunc = New RpFunc
    ''' <summary>
    ''' Queried with the row index, a column name and the Cupipie.xml and Cupipie.xsd names on every
    ''' lookup.
    ''' </summary>
    Dim RPCalcXmlDataSet As RPCalcXmlDataSet = New RPCalcXmlDataSet
    ''' <summary>
    ''' Uses the plain R22Calc routines throughout; the first pass runs over sn17 minus |sn23|, so
    ''' sn17 = 100 gives 80 for both sn23 = 20 and sn23 = -20, while the |sn23| segment gets its own
    ''' flow and loss values in columns 16 and 15.
    ''' </summary>
    Public Sub SuctionLine(ByVal sn2 As Single, ByVal sn3 As Single, ByRef sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, _
                           ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, _
                           ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)
        Dim PipeID As Single
        Dim Vel As Single
        Dim EqLen As Single
        Dim S1 As Single
        Dim Dg As Single
        Dim VisGas As Single
        Dim Vol As Single
        Dim S2 As Single
        Dim zind As Single
        zind = 0

1:      SUCAR(zind, 0) = RPCalcXmlDataSet.FIT(zind, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 1) = RPCalcXmlDataSet.FIT(zind, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        ' Straight run minus |sn23|, plus each fitting count times that size's fitting value: sn17
        ' = 100, sn23 = 20, sn18 = 4 and an Elbow90DegLong value of 2.5 give 80 + 10 = 90 before
        ' the remaining fittings are added.
        SUCAR(zind, 2) = sn17 - Math.Abs(sn23)
        Dim JJ As Integer
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn18 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn19 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn20 * RPCalcXmlDataSet.FIT(zind, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn21 * RPCalcXmlDataSet.FIT(zind, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn22 * RPCalcXmlDataSet.FIT(zind, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
2:      zind = zind + 1
        ' All 17 rows must be loaded before the passes below, since every pass reads column 1 and
        ' the first loss pass reads column 2.
        If zind < 17 Then GoTo 1
        Vol = SVol
        zind = 0
SUCTIONLOOP:
        ' PipeID gets the inside diameter from column 1. Every CALC call in this method receives
        ' it in that slot.
        PipeID = SUCAR(zind, 1)
        S1 = sn17 - Math.Abs(sn23)
3:      R22Calc.CALCLB(PipeID, S1, Vol)
        ' On an eflag of 1 the method leaves at once, so this row's remaining columns, the rows
        ' below it and every later pass keep their old contents.
        If R22Calc.eflag = 1 Then GoTo ExitP
4:      R22Calc.CALCVEL(Vol, LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 5) = R22Calc.LbRef
        SUCAR(zind, 4) = R22Calc.VelFtm
        ' A nonzero sn23 gets its own LbRef for length |sn23|, read straight after CALCLB;
        ' otherwise column 16 is zeroed so a value from an earlier call cannot remain.
        If sn23 <> 0 Then
5:          R22Calc.CALCLB(PipeID, Math.Abs(sn23), Vol)
            If R22Calc.eflag = 1 Then GoTo ExitP
            SUCAR(zind, 16) = R22Calc.LbRef
        Else
            SUCAR(zind, 16) = 0.0
        End If
6:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP
        ' Copied once and reused by every CALCPLOSS call in the later passes.
        Dg = SDens
        VisGas = SVis
        zind = 0
SUCTIONLOOP2:
        PipeID = SUCAR(zind, 1)
        ' The stored velocity is divided by 60 before the loss routine, so 1200 becomes 20.
        Vel = SUCAR(zind, 4) / 60
        EqLen = SUCAR(zind, 2)
7:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        ' Loss over the full equivalent length plus sn25; column 6 is later derived from this
        ' value.
        SUCAR(zind, 3) = R22Calc.FrcLoss + sn25
8:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 15) = R22Calc.FrcLoss
9:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP2
        ' CALCRE receives sn3 here and sn2 - sn3 before the third pass; the second and third
        ' passes read R22Calc.LbMin after these calls instead of the LbMin argument, so each
        ' CALCRE call must stay ahead of its loop.
        S2 = sn3
        R22Calc.CALCRE(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP3:
        ' With sn23 = 0 the whole sn17 is used; otherwise this gives the same length as the first
        ' pass.
        If sn23 = 0 Then
            S1 = sn17
        Else
            S1 = sn17 - Math.Abs(sn23)
        End If
        PipeID = SUCAR(zind, 1)
10:      R22Calc.CALCLB(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
11:      R22Calc.CALCVEL(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 9) = R22Calc.LbRef
        SUCAR(zind, 8) = R22Calc.VelFtm
12:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP3
        zind = 0
SUCTIONLOOP4:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 8) / 60
        If sn23 > 0 Then
            EqLen = sn23
        Else
            EqLen = sn17
        End If
13:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 7) = R22Calc.FrcLoss
14:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, sn17 - Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 14) = R22Calc.FrcLoss + sn25
15:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP4

        ' sn2 = 5 and sn3 = 3 give 2 for the third pass, which runs over sn23 as given, sign
        ' included, and writes columns 11 and 10.
        S2 = sn2 - sn3
16:      R22Calc.CALCRE(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP5:
        S1 = sn23
        PipeID = SUCAR(zind, 1)
17:      R22Calc.CALCLB(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
18:      R22Calc.CALCVEL(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 11) = R22Calc.LbRef
        SUCAR(zind, 10) = R22Calc.VelFtm
19:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP5
        ' Each row's column 3 loss is divided by SucPsia and scaled by NomCap: sn2 = 5, a loss of
        ' 2 and SucPsia = 60 give 60000 × 2 / 60 = 2000, which is stored after RpFunc.RNDNBR with
        ' 0.
        NomCap = sn2 * 12000
        zind = 0
SUCTIONLOOP6:
        Buff0 = SUCAR(zind, 3) / SucPsia
        SUCAR(zind, 6) = NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        ' Testing > 16 here stops after row 16, the same 17 rows as the < 17 tests in the earlier
        ' loops.
        If zind > 16 Then GoTo overs
        GoTo SUCTIONLOOP6
overs:
        ' With sn23 = 0, column 6 keeps only the sn2 share; otherwise the sn3 share is added on
        ' top.
        If sn23 = 0 Then GoTo SUCTIONLOOPX
        ' Adds sn3 × 12000 times the column 7 loss over SucPsia, then passes the sum through
        ' RNDNBR again: sn3 = 3, a loss of 1 and SucPsia = 60 add 600.
        NomCap = sn3 * 12000
        zind = 0
SUCTIONLOOP7:
        Buff0 = SUCAR(zind, 7) / SucPsia
        SUCAR(zind, 6) = SUCAR(zind, 6) + NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo SUCTIONLOOPX
        GoTo SUCTIONLOOP7
SUCTIONLOOPX:
        Exit Sub
' Leaves SUCAR partly updated; the cause is only visible in R22Calc.eflag.
ExitP:
        Exit Sub

    End Sub
    ''' <summary>
    ''' Same layout as SuctionLine, but flow, velocity, first-pass loss, column 7 loss and CALCRE
    ''' use R22Calc's A routines, while columns 15 and 14 still come from plain CALCPLOSS. Column 16
    ''' is not written, and the second and third passes run over sn23 itself when it is nonzero.
    ''' </summary>
    Public Sub SuctionLineA(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, _
                           ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, _
                           ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)
        Dim PipeID As Single
        Dim Vel As Single
        Dim EqLen As Single
        Dim S1 As Single
        Dim Dg As Single
        Dim VisGas As Single
        Dim Vol As Single
        Dim S2 As Single
        Dim zind As Single
        zind = 0

1:      SUCAR(zind, 0) = RPCalcXmlDataSet.FIT(zind, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 1) = RPCalcXmlDataSet.FIT(zind, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = sn17 - Math.Abs(sn23)
        Dim JJ As Integer
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn18 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn19 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn20 * RPCalcXmlDataSet.FIT(zind, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn21 * RPCalcXmlDataSet.FIT(zind, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn22 * RPCalcXmlDataSet.FIT(zind, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
2:      zind = zind + 1
        If zind < 17 Then GoTo 1
        Vol = SVol
        zind = 0
SUCTIONLOOP:
        PipeID = SUCAR(zind, 1)
        ' Equal sn2 and sn3 use the whole sn17, and unequal values with sn23 > 0 use sn17 - sn23
        ' (100 and 20 give 80). When sn17 equals sn23, column 2 is replaced by sn17, which drops
        ' the fitting terms added above.
        If sn3 = sn2 Then
            S1 = sn17
        ElseIf sn3 <> sn2 And sn17 = sn23 Then
            SUCAR(zind, 2) = sn17
        ElseIf sn3 <> sn2 And sn23 > 0 Then
            S1 = sn17 - sn23
        Else
            S1 = sn17
        End If
3:      R22Calc.CALCLBA(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
4:      R22Calc.CALCVELA(Vol, LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 5) = R22Calc.LbRef
        SUCAR(zind, 4) = R22Calc.VelFtm
6:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP
        Dg = SDens
        VisGas = SVis
        zind = 0
SUCTIONLOOP2:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 4) / 60
        EqLen = SUCAR(zind, 2)
7:      R22Calc.CALCPLOSSA(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        ' First-pass loss comes from CALCPLOSSA, while column 15 below uses plain CALCPLOSS at the
        ' same velocity.
        SUCAR(zind, 3) = R22Calc.FrcLoss + sn25
8:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 15) = R22Calc.FrcLoss
9:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP2
        S2 = sn3
        R22Calc.CALCREA(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP3:
        If sn23 = 0 Then
            S1 = sn17
        Else
            S1 = sn23
        End If
        PipeID = SUCAR(zind, 1)
10:      R22Calc.CALCLBA(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
11:      R22Calc.CALCVELA(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 9) = R22Calc.LbRef
        SUCAR(zind, 8) = R22Calc.VelFtm
12:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP3
        zind = 0
SUCTIONLOOP4:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 8) / 60
        ' Column 7 comes from CALCPLOSSA over sn23 when it is positive, else over sn17; column 14
        ' is the plain loss over sn17 - |sn23|, without sn25.
        If sn23 > 0 Then
            EqLen = sn23
        Else
            EqLen = sn17
        End If
13:      R22Calc.CALCPLOSSA(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 7) = R22Calc.FrcLoss
14:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, sn17 - Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 14) = R22Calc.FrcLoss
15:     zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP4

        S2 = sn2 - sn3
16:      R22Calc.CALCREA(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP5:
        S1 = sn23
        PipeID = SUCAR(zind, 1)
17:      R22Calc.CALCLBA(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
18:      R22Calc.CALCVELA(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 11) = R22Calc.LbRef
        SUCAR(zind, 10) = R22Calc.VelFtm
19:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP5
        NomCap = sn2 * 12000
        zind = 0
SUCTIONLOOP6:
        Buff0 = SUCAR(zind, 3) / SucPsia
        SUCAR(zind, 6) = NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo overs
        GoTo SUCTIONLOOP6
overs:
        ' The sn3 share is added only when sn23 is nonzero, as in SuctionLine.
        If sn23 = 0 Then GoTo SUCTIONLOOPX
        NomCap = sn3 * 12000
        zind = 0
SUCTIONLOOP7:
        Buff0 = SUCAR(zind, 7) / SucPsia
        SUCAR(zind, 6) = SUCAR(zind, 6) + NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo SUCTIONLOOPX
        GoTo SUCTIONLOOP7
SUCTIONLOOPX:
        Exit Sub
ExitP:
        Exit Sub
End Sub
    ''' <summary>
    ''' Follows the same order and branches as SuctionLineA, with R22Calc's B routines in place of
    ''' the A ones. zind is an Integer here, while the other methods hold it as a Single that is
    ''' converted on each index.
    ''' </summary>
    Public Sub SuctionLineB(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, _
                           ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, _
                           ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)
        Dim PipeID As Single
        Dim Vel As Single
        Dim EqLen As Single
        Dim S1 As Single
        Dim Dg As Single
        Dim VisGas As Single
        Dim Vol As Single
        Dim S2 As Single
        Dim zind As Integer
        zind = 0

1:      SUCAR(zind, 0) = RPCalcXmlDataSet.FIT(zind, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 1) = RPCalcXmlDataSet.FIT(zind, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = sn17 - Math.Abs(sn23)
        Dim JJ As Integer
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn18 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn19 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn20 * RPCalcXmlDataSet.FIT(zind, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn21 * RPCalcXmlDataSet.FIT(zind, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn22 * RPCalcXmlDataSet.FIT(zind, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
2:      zind = zind + 1
        If zind < 17 Then GoTo 1
        Vol = SVol
        zind = 0
SUCTIONLOOP:
        PipeID = SUCAR(zind, 1)
        If sn3 = sn2 Then
            S1 = sn17
        ElseIf sn3 <> sn2 And sn17 = sn23 Then
            SUCAR(zind, 2) = sn17
        ElseIf sn3 <> sn2 And sn23 > 0 Then
            S1 = sn17 - sn23
        Else
            S1 = sn17
        End If
3:      R22Calc.CALCLBB(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
4:      R22Calc.CALCVELB(Vol, LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 5) = R22Calc.LbRef
        SUCAR(zind, 4) = R22Calc.VelFtm
6:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP
        Dg = SDens
        VisGas = SVis
        zind = 0
SUCTIONLOOP2:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 4) / 60
        EqLen = SUCAR(zind, 2)
7:      R22Calc.CALCPLOSSB(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 3) = R22Calc.FrcLoss + sn25
8:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 15) = R22Calc.FrcLoss
9:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP2
        S2 = sn3
        ' CALCREB must run before the second pass, which reads R22Calc.LbMin.
        R22Calc.CALCREB(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP3:
        If sn23 = 0 Then
            S1 = sn17
        Else
            S1 = sn23
        End If
        PipeID = SUCAR(zind, 1)
10:      R22Calc.CALCLBB(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
11:      R22Calc.CALCVELB(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 9) = R22Calc.LbRef
        SUCAR(zind, 8) = R22Calc.VelFtm
12:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP3
        zind = 0
SUCTIONLOOP4:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 8) / 60
        If sn23 > 0 Then
            EqLen = sn23
        Else
            EqLen = sn17
        End If
13:      R22Calc.CALCPLOSSB(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 7) = R22Calc.FrcLoss
14:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, sn17 - Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 14) = R22Calc.FrcLoss
15:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP4

        S2 = sn2 - sn3
16:      R22Calc.CALCREB(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP5:
        S1 = sn23
        PipeID = SUCAR(zind, 1)
17:      R22Calc.CALCLBB(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
18:      R22Calc.CALCVELB(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 11) = R22Calc.LbRef
        SUCAR(zind, 10) = R22Calc.VelFtm
19:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP5
        NomCap = sn2 * 12000
        zind = 0
SUCTIONLOOP6:
        Buff0 = SUCAR(zind, 3) / SucPsia
        SUCAR(zind, 6) = NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo overs
        GoTo SUCTIONLOOP6
overs:
        If sn23 = 0 Then GoTo SUCTIONLOOPX
        NomCap = sn3 * 12000
        zind = 0
SUCTIONLOOP7:
        Buff0 = SUCAR(zind, 7) / SucPsia
        SUCAR(zind, 6) = SUCAR(zind, 6) + NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo SUCTIONLOOPX
        GoTo SUCTIONLOOP7
SUCTIONLOOPX:
        Exit Sub
ExitP:
        Exit Sub
    End Sub
    ''' <summary>
    ''' Follows SuctionLine in the first pass (length sn17 - |sn23| and column 16), with R22Calc's C
    ''' routines. The second and third passes and columns 7 and 14 follow SuctionLineA.
    ''' </summary>
    Public Sub SuctionLineC(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, _
                           ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, _
                           ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)
        Dim PipeID As Single
        Dim Vel As Single
        Dim EqLen As Single
        Dim S1 As Single
        Dim Dg As Single
        Dim VisGas As Single
        Dim Vol As Single
        Dim S2 As Single
        Dim zind As Single
        zind = 0

1:      SUCAR(zind, 0) = RPCalcXmlDataSet.FIT(zind, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 1) = RPCalcXmlDataSet.FIT(zind, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = sn17 - Math.Abs(sn23)
        Dim JJ As Integer
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn18 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn19 * RPCalcXmlDataSet.FIT(zind, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn20 * RPCalcXmlDataSet.FIT(zind, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn21 * RPCalcXmlDataSet.FIT(zind, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
        SUCAR(zind, 2) = SUCAR(zind, 2) + sn22 * RPCalcXmlDataSet.FIT(zind, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
2:      zind = zind + 1
        If zind < 17 Then GoTo 1
        Vol = SVol
        zind = 0
SUCTIONLOOP:
        PipeID = SUCAR(zind, 1)
        S1 = sn17 - Math.Abs(sn23)
3:      R22Calc.CALCLBC(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
4:      R22Calc.CALCVELC(Vol, LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 5) = R22Calc.LbRef
        SUCAR(zind, 4) = R22Calc.VelFtm
        If sn23 <> 0 Then
5:          R22Calc.CALCLB(PipeID, Math.Abs(sn23), Vol)
            If R22Calc.eflag = 1 Then GoTo ExitP
            SUCAR(zind, 16) = R22Calc.LbRef
        Else
            SUCAR(zind, 16) = 0.0
        End If
6:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP
        Dg = SDens
        VisGas = SVis
        zind = 0
SUCTIONLOOP2:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 4) / 60
        EqLen = SUCAR(zind, 2)
7:      R22Calc.CALCPLOSSC(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 3) = R22Calc.FrcLoss + sn25
8:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 15) = R22Calc.FrcLoss
9:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP2
        S2 = sn3
        ' CALCREC gets sn3 here and sn2 - sn3 before the third pass, ahead of the loops that read
        ' R22Calc.LbMin.
        R22Calc.CALCREC(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP3:
        If sn23 = 0 Then
            S1 = sn17
        Else
            S1 = sn23
        End If
        PipeID = SUCAR(zind, 1)
10:      R22Calc.CALCLBC(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
11:      R22Calc.CALCVELC(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 9) = R22Calc.LbRef
        SUCAR(zind, 8) = R22Calc.VelFtm
12:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP3
        zind = 0
SUCTIONLOOP4:
        PipeID = SUCAR(zind, 1)
        Vel = SUCAR(zind, 8) / 60
        If sn23 > 0 Then
            EqLen = sn23
        Else
            EqLen = sn17
        End If
13:      R22Calc.CALCPLOSSC(PipeID, Vel, VisGas, EqLen, Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 7) = R22Calc.FrcLoss
14:      R22Calc.CALCPLOSS(PipeID, Vel, VisGas, sn17 - Math.Abs(sn23), Dg)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 14) = R22Calc.FrcLoss
15:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP4

        S2 = sn2 - sn3
16:      R22Calc.CALCREC(HV, HL, S2)
        Vol = SVol
        zind = 0
SUCTIONLOOP5:
        S1 = sn23
        PipeID = SUCAR(zind, 1)
17:      R22Calc.CALCLBC(PipeID, S1, Vol)
        If R22Calc.eflag = 1 Then GoTo ExitP
18:      R22Calc.CALCVELC(Vol, R22Calc.LbMin)
        If R22Calc.eflag = 1 Then GoTo ExitP
        SUCAR(zind, 11) = R22Calc.LbRef
        SUCAR(zind, 10) = R22Calc.VelFtm
19:      zind = zind + 1
        If zind < 17 Then GoTo SUCTIONLOOP5
        NomCap = sn2 * 12000
        zind = 0
SUCTIONLOOP6:
        Buff0 = SUCAR(zind, 3) / SucPsia
        SUCAR(zind, 6) = NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo overs
        GoTo SUCTIONLOOP6
overs:
        ' The sn3 share from column 7 is skipped when sn23 is 0, as in the other methods.
        If sn23 = 0 Then GoTo SUCTIONLOOPX
        NomCap = sn3 * 12000
        zind = 0
SUCTIONLOOP7:
        Buff0 = SUCAR(zind, 7) / SucPsia
        SUCAR(zind, 6) = SUCAR(zind, 6) + NomCap * Buff0
        SUCAR(zind, 6) = RpFunc.RNDNBR(SUCAR(zind, 6), 0)
        zind = zind + 1
        If zind > 16 Then GoTo SUCTIONLOOPX
        GoTo SUCTIONLOOP7
SUCTIONLOOPX:
        Exit Sub
ExitP:
        Exit Sub
    End Sub
End Class
