''' <summary>
''' Tabulates liquid-line results for each of the 17 pipe-size rows read from Cupipie.xml, filling
''' the shared LIQAR array one column group at a time. Each LiquidLine routine runs the same four
''' passes: diameters and equivalent length, then R22Calc sizing for LbRef and velocity, then
''' friction loss, then the remaining pressure turned into a temperature difference. The routines
''' differ only in which R22Calc and R22Sub variants they call. Later passes read columns written by
''' earlier ones, so the pass order matters. A set R22Calc error flag ends the routine, and
''' unwritten rows keep whatever an earlier call left.
''' </summary>
Public Class HgbLline
    ''' <summary>
    ''' Rows 0 to 16 are pipe sizes. The columns hold outside diameter (0), inside diameter (1),
    ''' total equivalent length (2), friction loss plus sn16 (3), half of sn14 (4), velocity (5),
    ''' LbRef (6), and sn4 minus the looked-up temperature or -999 (7).
    ''' </summary>
    Public LIQAR(16, 7) As Single
    Public eflag As Byte
    ''' <summary>
    ''' Each HgbLline owns one instance of each helper, and all four routines share them.
    ''' </summary>
    Dim RPCalcXmlDataSet As New RPCalcXmlDataSet
    Dim R22Calc As New R22Calc
    Dim R22Sub As New R22Sub
    Sub LiquidLine(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, _
    ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)
        Dim INX As Single
        Dim LID, Ieq, LDensR, LVolR, Vel, LVisR, LPgR As Single

        'CALCULATE PRESSURE LOSS AND TEMPERATURE

        For INX = 0 To 16 Step 1
            ' INX is passed to FIT as the row index, so row INX of LIQAR matches row INX of the
            ' PipeDiameter table.
            LIQAR(INX, 0) = RPCalcXmlDataSet.FIT(INX, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 1) = RPCalcXmlDataSet.FIT(INX, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Column 2 starts from sn8 and adds each fitting count times that fitting's per-size
            ' value. For example, sn8 = 20, sn9 = 2 and a long-elbow value of 1.5 give 23 before
            ' the other fittings are added.
            LIQAR(INX, 2) = sn8
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn9 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn10 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn11 * RPCalcXmlDataSet.FIT(INX, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn12 * RPCalcXmlDataSet.FIT(INX, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn13 * RPCalcXmlDataSet.FIT(INX, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            ' Column 4 does not depend on pipe size, so every row gets the same half of sn14. The
            ' last pass subtracts it from SatPsia together with column 3.
            LIQAR(INX, 4) = sn14 * 0.5
        Next INX
        LVolR = LVol
        For INX = 0 To 16 Step 1    '# DO 350
            ' The sizing pass passes only sn8 as the length. The fitting-inclusive total in column
            ' 2 is read only by the loss pass.
            Ieq = sn8
            LID = LIQAR(INX, 1)
            ' LbRef and VelFtm are read from R22Calc after this pair of calls, so they must be
            ' copied before the next row's calls replace them.
            R22Calc.CALCLB(LID, Ieq, LVolR)
            ' Exiting here leaves later rows, and every later column, unwritten in this call.
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVEL(LVolR, LbMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 6) = R22Calc.LbRef
            LIQAR(INX, 5) = R22Calc.VelFtm
        Next INX    '# 350 Current

        ' CALCPLOSS takes the density and the viscosity in this argument order, so swapping
        ' either assignment changes every loss.
        LDensR = LDens
        LVisR = LVis
        For INX = 0 To 16 Step 1    '# DO 400
            LID = LIQAR(INX, 1)
            ' Column 5 keeps the velocity as R22Calc.VelFtm returned it, and the loss call
            ' receives that value divided by 60.
            Vel = LIQAR(INX, 5) / 60
            Ieq = LIQAR(INX, 2)
            R22Calc.CALCPLOSS(LID, Vel, LVisR, Ieq, LDensR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' sn16 is added to every row's friction loss.
            LIQAR(INX, 3) = R22Calc.FrcLoss + sn16
        Next INX    '# 400 Current

        For INX = 0 To 16 Step 1    '# DO 450
            ' For example, SatPsia 200 with column 3 at 6 and column 4 at 2 gives 192, which is
            ' looked up. With SatPsia 12 and deductions totalling 1, the result is 11, which falls
            ' below 11.6, so the row is marked -999 without a lookup.
            LPgR = SatPsia - (LIQAR(INX, 3) + LIQAR(INX, 4))
            If LPgR < 11.6 Then
                LIQAR(INX, 7) = -999
                ' The jump skips only this row's lookup, and the loop continues with the next
                ' size.
                GoTo Lab200
            End If
            ' The result is read from R22Sub.T after the call, whereas the other three routines
            ' take the lookup's return value.
            R22Sub.GETTEMP(LPgR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' With sn4 = 100 and a looked-up temperature of 95, the row holds 5.
            LIQAR(INX, 7) = sn4 - R22Sub.T
Lab200:     '#this is the label reference to the above condition
        Next INX    '# 450 Current

    End Sub
    ''' <summary>
    ''' Runs the same four passes as LiquidLine, using the A variants of the R22Calc sizing and loss
    ''' calls and taking the temperature from GETTEMPA's return value.
    ''' </summary>
    Sub LiquidLineA(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, _
    ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)
        Dim INX As Single
        Dim LID, Ieq, LDensR, LVolR, Vel, LVisR, LPgR, Temp As Single

        'CALCULATE PRESSURE LOSS AND TEMPERATURE

        For INX = 0 To 16 Step 1
            ' Columns 0 to 2 and 4 are rebuilt exactly as in LiquidLine, so for the same inputs
            ' any routine writes the same values there.
            LIQAR(INX, 0) = RPCalcXmlDataSet.FIT(INX, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 1) = RPCalcXmlDataSet.FIT(INX, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = sn8
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn9 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn10 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn11 * RPCalcXmlDataSet.FIT(INX, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn12 * RPCalcXmlDataSet.FIT(INX, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn13 * RPCalcXmlDataSet.FIT(INX, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 4) = sn14 * 0.5
        Next INX
        LVolR = LVol
        For INX = 0 To 16 Step 1    '# DO 350
            Ieq = sn8
            LID = LIQAR(INX, 1)
            ' CALCLBA and CALCVELA replace the unsuffixed pair, and LbRef and VelFtm are still
            ' read from R22Calc afterwards.
            R22Calc.CALCLBA(LID, Ieq, LVolR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVELA(LVolR, LbMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 6) = R22Calc.LbRef
            LIQAR(INX, 5) = R22Calc.VelFtm
        Next INX    '# 350 Current

        ' Density and viscosity are copied once and passed unchanged for every row.
        LDensR = LDens
        LVisR = LVis
        For INX = 0 To 16 Step 1    '# DO 400
            LID = LIQAR(INX, 1)
            Vel = LIQAR(INX, 5) / 60
            Ieq = LIQAR(INX, 2)
            ' The argument order matches the unsuffixed loss call, with viscosity before
            ' equivalent length and density last.
            R22Calc.CALCPLOSSA(LID, Vel, LVisR, Ieq, LDensR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 3) = R22Calc.FrcLoss + sn16
        Next INX    '# 400 Current

        For INX = 0 To 16 Step 1    '# DO 450
            LPgR = SatPsia - (LIQAR(INX, 3) + LIQAR(INX, 4))
            ' A -999 in column 7 marks a row whose remaining pressure fell below 11.6, so readers
            ' of LIQAR must test for it before treating the column as a temperature difference.
            If LPgR < 11.6 Then
                LIQAR(INX, 7) = -999
                GoTo Lab210
            End If
            ' The temperature comes back as the return value and is held in Temp until column 7 is
            ' written.
            Temp = R22Sub.GETTEMPA(LPgR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 7) = sn4 - Temp
Lab210:     '#this is the label reference to the above condition
        Next INX    '# 450 Current

    End Sub
    ''' <summary>
    ''' Runs the same four passes as LiquidLine, using the B variants of the sizing and loss calls
    ''' and GETLTEMPB for the temperature.
    ''' </summary>
    Sub LiquidLineB(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, _
    ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)
        Dim INX As Single
        Dim LID, Ieq, LDensR, LVolR, Vel, LVisR, LPgR, Temp As Single

        'CALCULATE PRESSURE LOSS AND TEMPERATURE

        For INX = 0 To 16 Step 1
            LIQAR(INX, 0) = RPCalcXmlDataSet.FIT(INX, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 1) = RPCalcXmlDataSet.FIT(INX, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = sn8
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn9 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn10 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn11 * RPCalcXmlDataSet.FIT(INX, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn12 * RPCalcXmlDataSet.FIT(INX, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn13 * RPCalcXmlDataSet.FIT(INX, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 4) = sn14 * 0.5
        Next INX
        LVolR = LVol
        For INX = 0 To 16 Step 1    '# DO 350
            Ieq = sn8
            LID = LIQAR(INX, 1)
            ' Only the LID passed here changes per row, while Ieq stays sn8 and LVolR stays LVol.
            R22Calc.CALCLBB(LID, Ieq, LVolR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVELB(LVolR, LbMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 6) = R22Calc.LbRef
            LIQAR(INX, 5) = R22Calc.VelFtm
        Next INX    '# 350 Current

        LDensR = LDens
        LVisR = LVis
        For INX = 0 To 16 Step 1    '# DO 400
            LID = LIQAR(INX, 1)
            ' The division by 60 applies here as in the other routines, so column 5 and the value
            ' passed to CALCPLOSSB differ by that factor.
            Vel = LIQAR(INX, 5) / 60
            Ieq = LIQAR(INX, 2)
            R22Calc.CALCPLOSSB(LID, Vel, LVisR, Ieq, LDensR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 3) = R22Calc.FrcLoss + sn16
        Next INX    '# 400 Current

        For INX = 0 To 16 Step 1    '# DO 450
            LPgR = SatPsia - (LIQAR(INX, 3) + LIQAR(INX, 4))
            ' Rows below the 11.6 limit get -999 and skip GETLTEMPB, and the remaining rows are
            ' still processed.
            If LPgR < 11.6 Then
                LIQAR(INX, 7) = -999
                GoTo Lab220
            End If
            Temp = R22Sub.GETLTEMPB(LPgR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' Column 7 is overwritten on every call that reaches this row, so stale values remain
            ' only where an earlier exit stopped the loop.
            LIQAR(INX, 7) = sn4 - Temp
Lab220:     '#this is the label reference to the above condition
        Next INX    '# 450 Current

    End Sub
    ''' <summary>
    ''' Runs the same four passes as LiquidLine, using the C variants of the sizing and loss calls
    ''' and GETLTEMPC for the temperature.
    ''' </summary>
    Sub LiquidLineC(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, _
    ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)
        Dim INX As Single
        Dim LID, Ieq, LDensR, LVolR, Vel, LVisR, LPgR, Temp As Single

        'CALCULATE PRESSURE LOSS AND TEMPERATURE

        For INX = 0 To 16 Step 1
            LIQAR(INX, 0) = RPCalcXmlDataSet.FIT(INX, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 1) = RPCalcXmlDataSet.FIT(INX, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = sn8
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn9 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn10 * RPCalcXmlDataSet.FIT(INX, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn11 * RPCalcXmlDataSet.FIT(INX, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn12 * RPCalcXmlDataSet.FIT(INX, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 2) = LIQAR(INX, 2) + sn13 * RPCalcXmlDataSet.FIT(INX, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(INX, 4) = sn14 * 0.5
        Next INX
        LVolR = LVol
        For INX = 0 To 16 Step 1    '# DO 350
            Ieq = sn8
            LID = LIQAR(INX, 1)
            ' Any set flag from CALCLBC or CALCVELC stops the routine before columns 3 and 7 are
            ' touched for any row.
            R22Calc.CALCLBC(LID, Ieq, LVolR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            R22Calc.CALCVELC(LVolR, LbMin)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 6) = R22Calc.LbRef
            LIQAR(INX, 5) = R22Calc.VelFtm
        Next INX    '# 350 Current

        LDensR = LDens
        LVisR = LVis
        For INX = 0 To 16 Step 1    '# DO 400
            LID = LIQAR(INX, 1)
            Vel = LIQAR(INX, 5) / 60
            Ieq = LIQAR(INX, 2)
            ' CALCPLOSSC takes the column-2 total as Ieq, so fitting counts affect only this loss
            ' and not the sizing pass.
            R22Calc.CALCPLOSSC(LID, Vel, LVisR, Ieq, LDensR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            LIQAR(INX, 3) = R22Calc.FrcLoss + sn16
        Next INX    '# 400 Current

        For INX = 0 To 16 Step 1 '   # DO 450
            LPgR = SatPsia - (LIQAR(INX, 3) + LIQAR(INX, 4))
            ' The 11.6 limit is the same in all four routines.
            If LPgR < 11.6 Then
                LIQAR(INX, 7) = -999
                GoTo Lab230
            End If
            Temp = R22Sub.GETLTEMPC(LPgR)
            If R22Calc.eflag = 1 Then
                Exit Sub
            End If
            ' Column 7 is sn4 minus the GETLTEMPC result for this row's remaining pressure.
            LIQAR(INX, 7) = sn4 - Temp
Lab230:     '#this is the label reference to the above condition
        Next INX    '# 450 Current

    End Sub
End Class
