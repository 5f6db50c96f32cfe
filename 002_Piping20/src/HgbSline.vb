' Fills the shared table SUCAR with suction-line figures, one row for each of 17 pipe sizes, using
' pipe data read from Cupipie.xml through RPCalcXmlDataSet.FIT. Each of the four methods runs the
' same steps: it reads diameters and fitting lengths, computes LbRef and velocity for up to three
' segments, computes friction losses, and combines the scaled losses into column 6. The methods
' differ only in which suffixed family of R22Calc routines they call. All of them share one
' R22Calc instance and read its LbRef, VelFtm and FrcLoss fields right after each call, so the
' call order matters. Any R22Calc.eflag of 1 jumps to the end and skips the remaining work.
Imports System
Imports Microsoft.VisualBasic
Public Class HgbSline

    ''' <summary>
    ''' Column map per row: 0 OD, 1 ID, 2 equivalent length with fittings, 3 first-segment loss plus
    ''' sn25, 4/5 first-segment velocity/LbRef, 6 scaled combined loss, 7 second-segment loss, 8/9
    ''' and 10/11 velocity/LbRef of the later passes. Only rows 0-16 and columns 0-11 are written
    ''' here, and nothing clears the table, so an early exit leaves cells from an earlier call.
    ''' </summary>
    Public SUCAR(17, 12) As Single
    ''' <summary>
    ''' Scratch value holding one row's loss divided by SucPsia in the final loops.
    ''' </summary>
    Dim Buff0 As Single
    ''' <summary>
    ''' Scale factor for the final loops: sn2 * 12000 first, then sn3 * 12000.
    ''' </summary>
    Dim NomCap As Single
    Public eflag As Byte

    ''' <summary>
    ''' One instance shared by every method here; its results are read from its fields, not
    ''' returned.
    ''' </summary>
    Dim R22Calc As New R22Calc
    Dim R22Sub As New R22Sub
    Dim RpFunc As New RpFunc
    ''' <summary>
    ''' Source of per-row pipe diameters and fitting equivalent lengths, looked up by row index
    ''' T001.
    ''' </summary>
    Dim RPCalcXmlDataSet As New RPCalcXmlDataSet

    ''' <summary>
    ''' sn17 is declared ByRef here but is only read, never assigned, in this method. Passes two and
    ''' three give CALCVEL R22Calc's own LbMin field instead of the LbMin argument.
    ''' </summary>
    Sub SuctionLine(ByVal sn2 As Single, ByVal sn3 As Single, ByRef sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)

        ' Single used as an array index and lookup key; steps of 1 from 0 stay exact, so rows 0 to
        ' 16 are hit precisely.
        Dim T001 As Single
        Dim BufN1 As Single
        Dim RefLen As Single
        Dim BufN2 As Single
        Dim BufN3 As Single
        Dim BufN4, T10, GTN4 As Single
        Dim BufN5, GTN5 As Single
        Dim Loz As Single
        Dim GT03, BufRef As Single

        T001 = 0
        Do

            ' Columns 0 and 1 take the row's outside and inside diameter from the PipeDiameter
            ' table.
            SUCAR(T001, 0) = RPCalcXmlDataSet.FIT(T001, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd") 'Cols 0,1
            SUCAR(T001, 1) = RPCalcXmlDataSet.FIT(T001, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Base length: sn17 unless the capacities differ and sn23 is positive and not equal to
            ' sn17, in which case it is sn17 - sn23. For example, sn2=10, sn3=6, sn17=100, sn23=40
            ' gives 60.
            If sn3 = sn2 Then
                SUCAR(T001, 2) = sn17 'Cols 2,4,5
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    SUCAR(T001, 2) = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        SUCAR(T001, 2) = sn17 - sn23
                    Else
                        SUCAR(T001, 2) = sn17
                    End If
                End If
            End If

            Loz = 17
            ' Each fitting count (sn18..sn22) is multiplied by that fitting's equivalent length
            ' for this row's size. For example, 3 long elbows at 2.5 add 7.5 to column 2.
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn18 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")  'Col 2 total Eq Length
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn19 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn20 * RPCalcXmlDataSet.FIT(T001, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn21 * RPCalcXmlDataSet.FIT(T001, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn22 * RPCalcXmlDataSet.FIT(T001, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            T001 = T001 + 1
        Loop While T001 < 17
        ' Set once before the loop and not reset per row, so whatever CALCLB and CALCVEL leave in
        ' BufN5 carries into the next row.
        BufN5 = SVol
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)  'Col 1 ID
            ' Same length rule as column 2's base, but without fitting lengths; this is the length
            ' handed to CALCLB.
            If sn3 = sn2 Then
                RefLen = sn17
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    RefLen = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        RefLen = sn17 - sn23
                    Else
                        RefLen = sn17
                    End If
                End If
            End If
            Call R22Calc.CALCLB(BufN1, RefLen, BufN5)
            ' On a failure flag, the whole method ends at P0000; later rows and columns keep their
            ' previous contents.
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVEL(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            ' Column 5 takes LbRef and column 4 takes VelFtm for the first segment.
            SUCAR(T001, 5) = R22Calc.LbRef
            SUCAR(T001, 4) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        BufN2 = SDens
        BufN3 = SVis
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            ' Column 4 is divided by 60 before CALCPLOSS; column 2 supplies the full equivalent
            ' length, so fittings count in this loss.
            BufN4 = SUCAR(T001, 4) / 60
            BufN5 = SUCAR(T001, 2)
            Call R22Calc.CALCPLOSS(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If

            ' sn25 is added only to the first-segment loss; the second-segment loss in column 7
            ' gets no such addition.
            SUCAR(T001, 3) = R22Calc.FrcLoss + sn25
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn3
        ' Runs CALCRE on the shared instance with capacity sn3 before the second-segment passes
        ' read from it.
        Call R22Calc.CALCRE(HV, HL, BufN5)
        ' BufN5 is reloaded with SVol before every CALCLB loop, because the same variable also
        ' carries capacity to CALCRE and length to CALCPLOSS.
        BufN5 = SVol
        T001 = 0
        Do
            ' The second-segment run length is sn23, falling back to sn17 when sn23 is zero.
            If sn23 = 0 Then
                RefLen = sn17
            Else
                RefLen = sn23
            End If
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLB(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            ' This call passes R22Calc.LbMin rather than the LbMin parameter used in the first
            ' pass.
            Call R22Calc.CALCVEL(BufN5, R22Calc.LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 9) = R22Calc.LbRef
            SUCAR(T001, 8) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            BufN4 = SUCAR(T001, 8) / 60

            ' The loss length here is the bare run length (sn23, or sn17 when sn23 is not
            ' positive), with no fitting lengths added.
            If sn23 > 0 Then
                BufN5 = sn23
            Else
                BufN5 = sn17
            End If

            Call R22Calc.CALCPLOSS(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            ' Columns 7 and 8 share the row's ID from column 1.
            SUCAR(T001, 7) = R22Calc.FrcLoss
            T001 = T001 + 1
        Loop While T001 < 17
        ' CALCRE now gets the capacity difference; for example, sn2=10 and sn3=6 pass 4.
        BufN5 = sn2 - sn3
        Call R22Calc.CALCRE(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' RefLen is sn23 even when it is zero; there is no fallback to sn17 in this pass.
            RefLen = sn23
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLB(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVEL(BufN5, R22Calc.LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 11) = R22Calc.LbRef
            SUCAR(T001, 10) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        ' For example, sn2=5 gives NomCap=60000.
        NomCap = sn2 * 12000
        T001 = 0
        Do
            ' For example, column 3 = 0.5 and SucPsia = 60 give Buff0 ≈ 0.00833, and column 6 =
            ' 500 before RNDNBR is applied with 0.
            Buff0 = SUCAR(T001, 3) / SucPsia
            SUCAR(T001, 6) = NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1
        Loop While T001 <= 16
        ' With no second segment (sn23 = 0), column 6 holds only the first-segment term.
        If sn23 = 0 Then
            GoTo P0000
        End If
        NomCap = sn3 * 12000
        T001 = 0
        Do
            Buff0 = SUCAR(T001, 7) / SucPsia
            ' Adds the second-segment term sn3 * 12000 * column 7 / SucPsia and passes the sum
            ' through RNDNBR again.
            SUCAR(T001, 6) = SUCAR(T001, 6) + NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1
        Loop While T001 <= 16
' Single exit point for both normal completion and every failure jump.
P0000:

    End Sub

    ''' <summary>
    ''' Runs the same sequence as SuctionLine through the A-suffixed R22Calc routines (CALCLBA,
    ''' CALCVELA, CALCPLOSSA, CALCREA). Every pass gives CALCVELA the LbMin argument, and sn17 is
    ''' ByVal.
    ''' </summary>
    Sub SuctionLineA(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)

        Dim T001 As Single
        Dim BufN1 As Single
        Dim RefLen As Single
        Dim BufN2 As Single
        Dim BufN3 As Single
        Dim BufN4, T10, GTN4 As Single
        Dim BufN5, GTN5 As Single
        Dim Loz As Single
        Dim GT03, BufRef As Single

        ' T001 is Single here too; FIT and the array index take it after implicit conversion.
        T001 = 0
        Do

            SUCAR(T001, 0) = RPCalcXmlDataSet.FIT(T001, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd") 'Cols 0,1
            SUCAR(T001, 1) = RPCalcXmlDataSet.FIT(T001, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Base length rule, for example: sn2=sn3 keeps sn17; sn2≠sn3 with sn23=0 also keeps
            ' sn17.
            If sn3 = sn2 Then
                SUCAR(T001, 2) = sn17 'Cols 2,4,5
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    SUCAR(T001, 2) = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        SUCAR(T001, 2) = sn17 - sn23
                    Else
                        SUCAR(T001, 2) = sn17
                    End If
                End If
            End If

            Loz = 17
            ' Adds fitting equivalent lengths, counts sn18..sn22 times the values for this row's
            ' size.
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn18 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")  'Col 2 total Eq Length
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn19 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn20 * RPCalcXmlDataSet.FIT(T001, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn21 * RPCalcXmlDataSet.FIT(T001, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn22 * RPCalcXmlDataSet.FIT(T001, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            T001 = T001 + 1
        Loop While T001 < 17
        ' Set once for all 17 rows, not per row.
        BufN5 = SVol
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)  'Col 1 ID
            If sn3 = sn2 Then
                RefLen = sn17
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    RefLen = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        RefLen = sn17 - sn23
                    Else
                        RefLen = sn17
                    End If
                End If
            End If
            ' The first-segment length comes from the same rule as column 2's base.
            Call R22Calc.CALCLBA(BufN1, RefLen, BufN5)
            ' A flag of 1 ends the method and leaves the remaining cells unchanged.
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELA(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 5) = R22Calc.LbRef
            SUCAR(T001, 4) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        BufN2 = SDens
        BufN3 = SVis
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            ' Per-minute figure divided by 60 for CALCPLOSSA.
            BufN4 = SUCAR(T001, 4) / 60
            BufN5 = SUCAR(T001, 2)
            ' Arguments are ID, converted velocity, viscosity, equivalent length and density, in
            ' that order.
            Call R22Calc.CALCPLOSSA(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If

            SUCAR(T001, 3) = R22Calc.FrcLoss + sn25 'Col 3 PressureLoss... 
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn3
        ' Capacity sn3 goes to CALCREA before the second-segment passes run.
        Call R22Calc.CALCREA(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' A zero sn23 falls back to sn17 for this pass.
            If sn23 = 0 Then
                RefLen = sn17
            Else
                RefLen = sn23
            End If
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLBA(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELA(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 9) = R22Calc.LbRef
            SUCAR(T001, 8) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            BufN4 = SUCAR(T001, 8) / 60
            ' The second-segment loss length excludes fittings.
            If sn23 > 0 Then
                BufN5 = sn23
            Else
                BufN5 = sn17
            End If
            Call R22Calc.CALCPLOSSA(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 7) = R22Calc.FrcLoss
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn2 - sn3
        ' CALCREA now gets the difference sn2 - sn3 ahead of the third pass.
        Call R22Calc.CALCREA(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' The third pass always uses sn23, including zero.
            RefLen = sn23
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLBA(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELA(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 11) = R22Calc.LbRef
            SUCAR(T001, 10) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        NomCap = sn2 * 12000
        T001 = 0
        Do
            ' Column 6 starts as round(sn2*12000*column3/SucPsia) via RNDNBR with 0.
            Buff0 = SUCAR(T001, 3) / SucPsia
            SUCAR(T001, 6) = NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1
        Loop While T001 <= 16
        ' The second term is skipped when sn23 is zero.
        If sn23 = 0 Then
            GoTo P0000
        End If
        NomCap = sn3 * 12000
        T001 = 0
        Do
            ' Adds sn3*12000*column7/SucPsia to column 6 for each row.
            Buff0 = SUCAR(T001, 7) / SucPsia
            SUCAR(T001, 6) = SUCAR(T001, 6) + NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1

        Loop While T001 <= 16
' Common exit for success and every eflag jump.
P0000:

    End Sub

    ''' <summary>
    ''' Same sequence through the B-suffixed R22Calc routines (CALCLBB, CALCVELB, CALCPLOSSB,
    ''' CALCREB), with the LbMin argument used in every pass.
    ''' </summary>
    Sub SuctionLineB(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)

        ' Integer counter here, where the other methods use Single; the row range 0-16 is the
        ' same.
        Dim T001 As Integer
        Dim BufN1 As Single
        Dim RefLen As Single
        Dim BufN2 As Single
        Dim BufN3 As Single
        Dim BufN4, T10, GTN4 As Single
        Dim BufN5, GTN5 As Single
        Dim Loz As Single
        Dim GT03, BufRef As Single

        T001 = 0
        Do

            SUCAR(T001, 0) = RPCalcXmlDataSet.FIT(T001, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd") 'Cols 0,1
            SUCAR(T001, 1) = RPCalcXmlDataSet.FIT(T001, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' For example, sn17=80 and sn23=80 with unequal capacities keeps 80, because the sn17
            ' = sn23 branch runs before the subtraction.
            If sn3 = sn2 Then
                SUCAR(T001, 2) = sn17 'Cols 2,4,5
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    SUCAR(T001, 2) = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        SUCAR(T001, 2) = sn17 - sn23
                    Else
                        SUCAR(T001, 2) = sn17
                    End If
                End If
            End If

            Loz = 17
            ' Column 2 grows by each fitting count times its per-size equivalent length.
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn18 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")  'Col 2 total Eq Length
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn19 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn20 * RPCalcXmlDataSet.FIT(T001, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn21 * RPCalcXmlDataSet.FIT(T001, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn22 * RPCalcXmlDataSet.FIT(T001, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            T001 = T001 + 1
        Loop While T001 < 17
        ' Same starting value for every row of this pass.
        BufN5 = SVol
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)  'Col 1 ID
            If sn3 = sn2 Then
                RefLen = sn17
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    RefLen = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        RefLen = sn17 - sn23
                    Else
                        RefLen = sn17
                    End If
                End If
            End If
            ' CALCLBB and CALCVELB fill LbRef and VelFtm, which go to columns 5 and 4.
            Call R22Calc.CALCLBB(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELB(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 5) = R22Calc.LbRef
            SUCAR(T001, 4) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        BufN2 = SDens
        BufN3 = SVis
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            ' Column 4 velocity is divided by 60; column 2's length includes the fittings.
            BufN4 = SUCAR(T001, 4) / 60
            BufN5 = SUCAR(T001, 2)
            Call R22Calc.CALCPLOSSB(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 3) = R22Calc.FrcLoss + sn25 'Col 3 PressureLoss... 
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn3
        ' CALCREB gets capacity sn3 before the second-segment passes.
        Call R22Calc.CALCREB(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            If sn23 = 0 Then
                RefLen = sn17
            Else
                RefLen = sn23
            End If
            BufN1 = SUCAR(T001, 1)
            ' The run length is sn23, or sn17 when sn23 is zero.
            Call R22Calc.CALCLBB(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELB(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 9) = R22Calc.LbRef
            SUCAR(T001, 8) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            BufN4 = SUCAR(T001, 8) / 60

            ' The loss length is sn23 when positive, else sn17, with no fittings.
            If sn23 > 0 Then
                BufN5 = sn23
            Else
                BufN5 = sn17
            End If
            Call R22Calc.CALCPLOSSB(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 7) = R22Calc.FrcLoss
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn2 - sn3
        ' The capacity difference sn2 - sn3 goes to CALCREB before the third pass.
        Call R22Calc.CALCREB(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' The third pass uses sn23 unconditionally.
            RefLen = sn23
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLBB(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELB(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 11) = R22Calc.LbRef
            SUCAR(T001, 10) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        NomCap = sn2 * 12000
        T001 = 0
        Do
            Buff0 = SUCAR(T001, 3) / SucPsia
            ' For example, sn2=3, column 3 = 1.2 and SucPsia = 40 give 36000*0.03 = 1080 before
            ' RNDNBR.
            SUCAR(T001, 6) = NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1
        Loop While T001 <= 16
        ' No second segment means no second term.
        If sn23 = 0 Then
            GoTo P0000
        End If
        NomCap = sn3 * 12000
        T001 = 0
        Do
            Buff0 = SUCAR(T001, 7) / SucPsia
            ' Accumulates the sn3-scaled second-segment term onto column 6.
            SUCAR(T001, 6) = SUCAR(T001, 6) + NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1

        Loop While T001 <= 16
' Target of every early exit and the end of normal flow.
P0000:

    End Sub

    ''' <summary>
    ''' Same sequence through the C-suffixed R22Calc routines (CALCLBC, CALCVELC, CALCPLOSSC,
    ''' CALCREC), with the LbMin argument used in every pass.
    ''' </summary>
    Sub SuctionLineC(ByVal sn2 As Single, ByVal sn3 As Single, ByVal sn17 As Single, ByVal sn18 As Single, ByVal sn19 As Single, ByVal sn20 As Single, ByVal sn21 As Single, ByVal sn22 As Single, ByVal sn23 As Single, ByVal sn25 As Single, ByVal SVol As Single, ByVal LbMin As Single, ByVal SDens As Single, ByVal SVis As Single, ByVal SucPsia As Single, ByVal HV As Single, ByVal HL As Single)

        Dim T001 As Single
        Dim BufN1 As Single
        Dim RefLen As Single
        Dim BufN2 As Single
        Dim BufN3 As Single
        Dim BufN4, T10, GTN4 As Single
        Dim BufN5, GTN5 As Single
        Dim Loz As Single
        Dim GT03, BufRef As Single

        T001 = 0
        Do

            SUCAR(T001, 0) = RPCalcXmlDataSet.FIT(T001, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd") 'Cols 0,1
            SUCAR(T001, 1) = RPCalcXmlDataSet.FIT(T001, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Base length: sn17 - sn23 only when the capacities differ, sn23 > 0 and sn23 ≠ sn17;
            ' otherwise sn17.
            If sn3 = sn2 Then
                SUCAR(T001, 2) = sn17 'Cols 2,4,5
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    SUCAR(T001, 2) = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        SUCAR(T001, 2) = sn17 - sn23
                    Else
                        SUCAR(T001, 2) = sn17
                    End If
                End If
            End If

            Loz = 17
            ' Each of the five fitting kinds adds its count times the per-size equivalent length.
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn18 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")  'Col 2 total Eq Length
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn19 * RPCalcXmlDataSet.FIT(T001, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn20 * RPCalcXmlDataSet.FIT(T001, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn21 * RPCalcXmlDataSet.FIT(T001, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            SUCAR(T001, 2) = SUCAR(T001, 2) + sn22 * RPCalcXmlDataSet.FIT(T001, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = SVol
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)  'Col 1 ID
            If sn3 = sn2 Then
                RefLen = sn17
            Else
                If (sn3 <> sn2) And sn17 = sn23 Then
                    RefLen = sn17
                Else
                    If (sn3 <> sn2) And sn23 > 0 Then
                        RefLen = sn17 - sn23
                    Else
                        RefLen = sn17
                    End If
                End If
            End If
            ' Each row's ID and the first-segment length go to CALCLBC, and BufN5 carries over
            ' between rows.
            Call R22Calc.CALCLBC(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELC(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 5) = R22Calc.LbRef
            SUCAR(T001, 4) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        BufN2 = SDens
        BufN3 = SVis
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            BufN4 = SUCAR(T001, 4) / 60
            BufN5 = SUCAR(T001, 2)
            Call R22Calc.CALCPLOSSC(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            ' Only this first-segment loss includes sn25.
            SUCAR(T001, 3) = R22Calc.FrcLoss + sn25
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn3
        ' CALCREC gets capacity sn3 before the second-segment passes.
        Call R22Calc.CALCREC(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' Falls back to sn17 when sn23 is zero.
            If sn23 = 0 Then
                RefLen = sn17
            Else
                RefLen = sn23
            End If
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLBC(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELC(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 9) = R22Calc.LbRef
            SUCAR(T001, 8) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        T001 = 0
        Do
            BufN1 = SUCAR(T001, 1)
            BufN4 = SUCAR(T001, 8) / 60

            ' The loss length is sn23 when positive, else sn17, with no fittings.
            If sn23 > 0 Then
                BufN5 = sn23
            Else
                BufN5 = sn17
            End If
            Call R22Calc.CALCPLOSSC(BufN1, BufN4, BufN3, BufN5, BufN2)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 7) = R22Calc.FrcLoss
            T001 = T001 + 1
        Loop While T001 < 17
        BufN5 = sn2 - sn3
        ' CALCREC now gets the difference sn2 - sn3.
        Call R22Calc.CALCREC(HV, HL, BufN5)
        BufN5 = SVol
        T001 = 0
        Do
            ' Uses sn23 unconditionally, including zero.
            RefLen = sn23
            BufN1 = SUCAR(T001, 1)
            Call R22Calc.CALCLBC(BufN1, RefLen, BufN5)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            Call R22Calc.CALCVELC(BufN5, LbMin)
            If R22Calc.eflag = 1 Then
                GoTo P0000
            End If
            SUCAR(T001, 11) = R22Calc.LbRef
            SUCAR(T001, 10) = R22Calc.VelFtm
            T001 = T001 + 1
        Loop While T001 < 17
        NomCap = sn2 * 12000
        T001 = 0
        Do
            Buff0 = SUCAR(T001, 3) / SucPsia
            ' First term: sn2*12000*column3/SucPsia, passed to RNDNBR with 0.
            SUCAR(T001, 6) = NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1
        Loop While T001 <= 16
        ' Stops here when there is no second segment.
        If sn23 = 0 Then
            GoTo P0000
        End If
        NomCap = sn3 * 12000
        T001 = 0
        Do
            Buff0 = SUCAR(T001, 7) / SucPsia
            ' Adds the sn3 term from column 7 and applies RNDNBR again.
            SUCAR(T001, 6) = SUCAR(T001, 6) + NomCap * Buff0
            SUCAR(T001, 6) = RpFunc.RNDNBR(SUCAR(T001, 6), 0)
            T001 = T001 + 1

        Loop While T001 <= 16
' Shared exit for normal completion and eflag failures.
P0000:

    End Sub

End Class
