Public Class Lline

    ''' <summary>
    ''' One row per pipe size, 0 to 16. The columns are 0 OD, 1 ID, 2 length with fittings, 3
    ''' pressure loss, 4 receiver adder, 5 velocity, 6 refrigerant flow, and 7 subcooling or -999.
    ''' Every LiquidLine variant overwrites it in place.
    ''' </summary>
    Public LIQAR(16, 7) As Single
    Public eflag As Byte

    ' Define variable to access methods defined in data classes
    Private RPCalcXmlDataSet As RPCalcXmlDataSet
    Private R22Calc As R22Calc
    Private R22Sub As R22Sub

    Public Sub New()

        RPCalcXmlDataSet = New RPCalcXmlDataSet()
        R22Calc = New R22Calc()
        R22Sub = New R22Sub()

    End Sub

    ''' <summary>
    ''' Fills LIQAR in four passes whose order matters: diameters and lengths, then flow and
    ''' velocity, then pressure loss from that velocity, then subcooling from that loss. If R22Calc
    ''' sets eflag to 1, the sub stops at once, and the rest of LIQAR keeps what an earlier call
    ''' stored there.
    ''' </summary>
    Sub LiquidLine(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)

        ' Liquid Line Subroutine

        'Define Variables
        Dim z As Single
        Dim k As Single
        Dim LRL As Double
        Dim TMEquiv As Single
        Dim SatPsiaX As Single
        Dim ID As Single
        Dim Vel As Single
        Dim LbVol As Single
        Dim Dens As Single
        Dim Visc As Single

        For z = 0 To 16  ' SN4 is Saturated Condensing Temp
            ' sn8 is Liquid Line Length including equivalent length of fittings

            'Get Inside and Outside Diameter of Pipe
            LIQAR(z, 0) = RPCalcXmlDataSet.FIT(z, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 1) = RPCalcXmlDataSet.FIT(z, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'Adder to Include Equiv Lengths of Fittings
            LIQAR(z, 2) = sn8
            ' Each fitting count multiplies that size's table length. For example, sn8 = 100, sn9
            ' = 2 and a long elbow worth 1.5 give 103 before the other fittings are added.
            LIQAR(z, 2) = LIQAR(z, 2) + sn9 * RPCalcXmlDataSet.FIT(z, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn10 * RPCalcXmlDataSet.FIT(z, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn11 * RPCalcXmlDataSet.FIT(z, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn12 * RPCalcXmlDataSet.FIT(z, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn13 * RPCalcXmlDataSet.FIT(z, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'LRL is Equivalent Total Length of Receiver - Liquid Washes

            LRL = sn14
            ' Half of sn14 is kept as an extra loss, so sn14 = 10 gives 5. It is the same for
            ' every pipe size.
            LIQAR(z, 4) = 0.5 * LRL 'Liquid Line Equivalent Length - Receiver Length = Subcooling on Receiver is 3 - 5F

        Next z

        'Determine Flow Rate of Refrigerant in Liquid Line and Velocity
        LbVol = LVol
        For z = 0 To 16
            ' Flow and velocity use the straight length sn8 only. The fitting-inclusive length in
            ' column 2 is used just for pressure loss.
            TMEquiv = sn8
            ID = LIQAR(z, 1)
            R22Calc.CALCLB(ID, TMEquiv, LbVol)
            If R22Calc.eflag = 1 Then GoTo EndProg
            ' This must run straight after CALCLB for the same size, since LbRef and VelFtm are
            ' both read from R22Calc once these two calls are done.
            R22Calc.CALCVEL(LbVol, LbMin)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 6) = R22Calc.LbRef
            LIQAR(z, 5) = R22Calc.VelFtm
        Next z

        'Determine Pressure Loss through Pipe (in PSIG)
        Dens = LDens
        Visc = LVis
        For z = 0 To 16
            ID = LIQAR(z, 1)
            ' Column 5 holds VelFtm, which this divides by 60 to turn a per-minute figure into
            ' per-second, so 300 becomes 5. The velocity loop must have run first.
            Vel = LIQAR(z, 5) / 60
            TMEquiv = LIQAR(z, 2)
            R22Calc.CALCPLOSS(ID, Vel, Visc, TMEquiv, Dens)
            If R22Calc.eflag = 1 Then GoTo EndProg
            ' sn16 is added as a fixed loss to every size. A large sn16 can therefore push every
            ' size under the 11.6 limit below.
            LIQAR(z, 3) = R22Calc.FrcLoss + sn16
        Next z


        'Determine Pressure Drop of Receiver plus Subcooling
        SatPsiaX = SatPsia
        For z = 0 To 16
            ' This is the pressure left after the pipe loss and the receiver adder. For example,
            ' 200 - (6 + 5) = 189.
            k = SatPsiaX - (LIQAR(z, 3) + LIQAR(z, 4))
            ' Below 11.6 no temperature lookup is made. Instead, -999 marks the size as having no
            ' result, so callers must not read it as a real subcooling value.
            If k < 11.6 Then
                LIQAR(z, 7) = -999
            Else
                R22Sub.GETTEMP(k)
                If R22Calc.eflag = 1 Then GoTo EndProg
                ' Subcooling is the condensing temp less the liquid temp at the reduced pressure,
                ' so 105 - 98 gives 7.
                LIQAR(z, 7) = sn4 - R22Sub.T
            End If
        Next z

EndProg:
    End Sub

    ''' <summary>
    ''' Same steps as LiquidLine, but using the A methods of R22Calc and R22Sub. The liquid
    ''' temperature is returned by GETTEMPA instead of being read from R22Sub.T.
    ''' </summary>
    Sub LiquidLineA(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)

        'Define Variables
        Dim z As Single
        Dim k As Single
        Dim LRL As Double
        Dim TMEquiv As Single
        Dim SatPsiaX As Single
        Dim ID As Single
        Dim Vel As Single
        Dim LbVol As Single
        Dim Dens As Single
        Dim Visc As Single

        For z = 0 To 16  ' SN4 is Saturated Condensing Temp
            ' sn8 is Liquid Line Length including equivalent length of fittings

            'Get Inside and Outside Diameter of Pipe
            LIQAR(z, 0) = RPCalcXmlDataSet.FIT(z, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 1) = RPCalcXmlDataSet.FIT(z, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'Adder to Include Equiv Lengths of Fittings
            LIQAR(z, 2) = sn8
            LIQAR(z, 2) = LIQAR(z, 2) + sn9 * RPCalcXmlDataSet.FIT(z, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn10 * RPCalcXmlDataSet.FIT(z, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn11 * RPCalcXmlDataSet.FIT(z, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn12 * RPCalcXmlDataSet.FIT(z, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn13 * RPCalcXmlDataSet.FIT(z, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'LRL is Equivalent Total Length of Receiver - Liquid Washes

            LRL = sn14
            LIQAR(z, 4) = 0.5 * LRL 'Liquid Line Equivalent Length - Receiver Length = Subcooling on Receiver is 3 - 5F

        Next z

        'Determine Flow Rate of Refrigerant in Liquid Line and Velocity
        LbVol = LVol
        For z = 0 To 16
            TMEquiv = sn8
            ID = LIQAR(z, 1)
            R22Calc.CALCLBA(ID, TMEquiv, LbVol)
            If R22Calc.eflag = 1 Then GoTo EndProg
            R22Calc.CALCVELA(LbVol, LbMin)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 6) = R22Calc.LbRef
            LIQAR(z, 5) = R22Calc.VelFtm
        Next z

        'Determine Pressure Loss through Pipe (in PSIG)
        Dens = LDens
        Visc = LVis
        For z = 0 To 16
            ID = LIQAR(z, 1)
            Vel = LIQAR(z, 5) / 60
            TMEquiv = LIQAR(z, 2)
            R22Calc.CALCPLOSSA(ID, Vel, Visc, TMEquiv, Dens)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 3) = R22Calc.FrcLoss + sn16
        Next z


        'Determine Pressure Drop of Receiver plus Subcooling
        SatPsiaX = SatPsia
        For z = 0 To 16
            k = SatPsiaX - (LIQAR(z, 3) + LIQAR(z, 4))
            If k < 11.6 Then
                LIQAR(z, 7) = -999
            Else
                Dim liquidtemp As Single
                liquidtemp = R22Sub.GETTEMPA(k)
                If R22Calc.eflag = 1 Then GoTo EndProg
                LIQAR(z, 7) = sn4 - liquidtemp
            End If
        Next z

EndProg:
    End Sub


    ''' <summary>
    ''' Same steps as LiquidLineA, but using the B methods of R22Calc and R22Sub.
    ''' </summary>
    Sub LiquidLineB(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)

        'Define Variables

        Dim z As Single
        Dim k As Single
        Dim LRL As Double
        Dim TMEquiv As Single
        Dim SatPsiaX As Single
        Dim ID As Single
        Dim Vel As Single
        Dim LbVol As Single
        Dim Dens As Single
        Dim Visc As Single

        For z = 0 To 16  ' SN4 is Saturated Condensing Temp
            ' sn8 is Liquid Line Length including equivalent length of fittings

            'Get Inside and Outside Diameter of Pipe
            LIQAR(z, 0) = RPCalcXmlDataSet.FIT(z, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 1) = RPCalcXmlDataSet.FIT(z, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'Adder to Include Equiv Lengths of Fittings
            LIQAR(z, 2) = sn8
            LIQAR(z, 2) = LIQAR(z, 2) + sn9 * RPCalcXmlDataSet.FIT(z, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn10 * RPCalcXmlDataSet.FIT(z, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn11 * RPCalcXmlDataSet.FIT(z, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn12 * RPCalcXmlDataSet.FIT(z, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn13 * RPCalcXmlDataSet.FIT(z, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'LRL is Equivalent Total Length of Receiver - Liquid Washes

            LRL = sn14
            LIQAR(z, 4) = 0.5 * LRL 'Liquid Line Equivalent Length - Receiver Length = Subcooling on Receiver is 3 - 5F

        Next z

        'Determine Flow Rate of Refrigerant in Liquid Line and Velocity
        LbVol = LVol
        For z = 0 To 16
            TMEquiv = sn8
            ID = LIQAR(z, 1)
            R22Calc.CALCLBB(ID, TMEquiv, LbVol)
            If R22Calc.eflag = 1 Then GoTo EndProg
            R22Calc.CALCVELB(LbVol, LbMin)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 6) = R22Calc.LbRef
            LIQAR(z, 5) = R22Calc.VelFtm
        Next z

        'Determine Pressure Loss through Pipe (in PSIG)
        Dens = LDens
        Visc = LVis
        For z = 0 To 16
            ID = LIQAR(z, 1)
            Vel = LIQAR(z, 5) / 60
            TMEquiv = LIQAR(z, 2)
            R22Calc.CALCPLOSSB(ID, Vel, Visc, TMEquiv, Dens)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 3) = R22Calc.FrcLoss + sn16
        Next z


        'Determine Pressure Drop of Receiver plus Subcooling
        SatPsiaX = SatPsia
        For z = 0 To 16
            k = SatPsiaX - (LIQAR(z, 3) + LIQAR(z, 4))
            If k < 11.6 Then
                LIQAR(z, 7) = -999
            Else
                Dim liquidtemp As Single
                liquidtemp = R22Sub.GETLTEMPB(k)
                If R22Calc.eflag = 1 Then GoTo EndProg
                LIQAR(z, 7) = sn4 - liquidtemp
            End If
        Next z

EndProg:
    End Sub

    ''' <summary>
    ''' Same steps as LiquidLineA but using the C methods, and the receiver adder is also scaled by
    ''' 1.155.
    ''' </summary>
    Sub LiquidLineC(ByVal sn4 As Single, ByVal sn8 As Single, ByVal sn9 As Single, ByVal sn10 As Single, ByVal sn11 As Single, ByVal sn12 As Single, ByVal sn13 As Single, ByVal sn14 As Single, ByVal sn16 As Single, ByVal LVol As Single, ByVal LbMin As Single, ByVal LDens As Single, ByVal LVis As Single, ByVal SatPsia As Single)

        'Define Variables

        Dim z As Single
        Dim k As Single
        Dim LRL As Double
        Dim TMEquiv As Single
        Dim SatPsiaX As Single
        Dim ID As Single
        Dim Vel As Single
        Dim LbVol As Single
        Dim Dens As Single
        Dim Visc As Single

        For z = 0 To 16  ' SN4 is Saturated Condensing Temp
            ' sn8 is Liquid Line Length including equivalent length of fittings

            'Get Inside and Outside Diameter of Pipe
            LIQAR(z, 0) = RPCalcXmlDataSet.FIT(z, "OdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 1) = RPCalcXmlDataSet.FIT(z, "IdIn", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'Adder to Include Equiv Lengths of Fittings
            LIQAR(z, 2) = sn8
            LIQAR(z, 2) = LIQAR(z, 2) + sn9 * RPCalcXmlDataSet.FIT(z, "Elbow90DegLong", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn10 * RPCalcXmlDataSet.FIT(z, "Elbow90DegShort", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn11 * RPCalcXmlDataSet.FIT(z, "Elbow45Deg", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn12 * RPCalcXmlDataSet.FIT(z, "CheckValve", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")
            LIQAR(z, 2) = LIQAR(z, 2) + sn13 * RPCalcXmlDataSet.FIT(z, "SolenoidGlobe", "PipeDiameter", "Cupipie.xml", "Cupipie.xsd")

            'LRL is Equivalent Total Length of Receiver - Liquid Washes

            LRL = sn14
            ' With sn14 = 10 this gives 0.5 * 10 * 1.155 = 5.775, against 5 in the other variants.
            LIQAR(z, 4) = 0.5 * LRL * 1.155 'Liquid Line Equivalent Length - Receiver Length = Subcooling on Receiver is 3 - 5F

        Next z

        'Determine Flow Rate of Refrigerant in Liquid Line and Velocity
        LbVol = LVol
        For z = 0 To 16
            TMEquiv = sn8
            ID = LIQAR(z, 1)
            R22Calc.CALCLBC(ID, TMEquiv, LbVol)
            If R22Calc.eflag = 1 Then GoTo EndProg
            R22Calc.CALCVELC(LbVol, LbMin)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 6) = R22Calc.LbRef
            LIQAR(z, 5) = R22Calc.VelFtm
        Next z

        'Determine Pressure Loss through Pipe (in PSIG)
        Dens = LDens
        Visc = LVis
        For z = 0 To 16
            ID = LIQAR(z, 1)
            Vel = LIQAR(z, 5) / 60
            TMEquiv = LIQAR(z, 2)
            R22Calc.CALCPLOSSC(ID, Vel, Visc, TMEquiv, Dens)
            If R22Calc.eflag = 1 Then GoTo EndProg
            LIQAR(z, 3) = R22Calc.FrcLoss + sn16
        Next z


        'Determine Pressure Drop of Receiver plus Subcooling
        SatPsiaX = SatPsia
        For z = 0 To 16
            k = SatPsiaX - (LIQAR(z, 3) + LIQAR(z, 4))
            If k < 11.6 Then
                LIQAR(z, 7) = -999
            Else
                Dim liquidtemp As Single
                liquidtemp = R22Sub.GETLTEMPC(k)
                If R22Calc.eflag = 1 Then GoTo EndProg
                LIQAR(z, 7) = sn4 - liquidtemp
            End If
        Next z

EndProg:
    End Sub
End Class
