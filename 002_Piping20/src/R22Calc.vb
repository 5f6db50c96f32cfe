' Works out refrigerant line conditions for pipe runs: mass flow per ton, then specific volume,
' density and kinematic viscosity for the liquid, suction and discharge lines, refrigerant weight
' per pipe length, velocity and friction loss. The methods come in parallel families (no suffix,
' A, B, C) that run the same steps against different R22Sub lookups and property tables. All state
' lives in public fields. CALCLIQPD* must run first, because it sets HV, HL and DisPsia, which
' CALCSUCPD*, CALCDISPD* and THCDT* read. CALCLB* sets Cont, which CALCVEL* divides by. Failures
' show up in this class's eflag or in R22Sub.eflag, and the step sequences stop at the first one
' they check.
Option Explicit On
Imports CustomToolTip
Imports System.Math

Public Class R22Calc
    ''' <summary>
    ''' Fields act as both inputs and results: each CALC method writes here, and later calls read
    ''' the values back, so they persist between calls on the same instance.
    ''' </summary>
    Public ALSc As Single
    Public LVol As Single
    Public T1 As Single
    Public SatPsia As Single
    Public T2 As Single
    Public Tons As Single
    Public T As Single
    Public DisPsia As Single
    Public Vol1 As Single
    Public LDens As Single
    Public Dens As Single
    Public DDens As Single
    Public DVol As Single
    Public SVol As Single
    Public HV As Single
    Public HL As Single
    Public LVis As Single
    Public H1 As Single
    Public ASSh As Single
    Public SucPsia As Single
    Public SVis As Single
    Public DVis As Single
    Public SDens As Single
    Public VelFtm As Single
    Public ALbHr As Single
    Public LbTon As Single
    Public LbRef As Single
    Public RE As Single
    Public LbMin As Single
    Public VelFts As Single
    Public FrcLoss As Single
    Public H2 As Single
    Public Vol2 As Single
    Public DisTemp As Single
    Public Consts As Single
    Public S1 As Single
    Public S2 As Single
    Public Psia As Single
    Public Kine As Single
    Public Den2 As Single
    Public Cont As Single
    Public El As Single
    Public Visc As Single
    Public Vol As Single
    Public ID As Single
    Public Lngth As Single
    Public I As Integer
    ''' <summary>
    ''' Set to 1 on failure; CALCRE*, CALCLB*, CALCVEL* and CALCPLOSS* reset it to 0 on entry, while
    ''' the viscosity methods only ever set it.
    ''' </summary>
    Public eflag As Byte = 0
    ''' <summary>
    ''' Each property lookup goes through this instance; the result is read back from its Spad0 or
    ''' Spad1 field, and its own eflag is checked.
    ''' </summary>
    Dim R22Sub As New R22Sub
    Dim RpFunc As New RpFunc
    Dim RPCalcXmlDataSet As New RPCalcXmlDataSet
    ''' <summary>
    ''' Liquid temperature is sn4 - sn5. The sn4 volume is scaled down to that temperature to give
    ''' LVol, LDens and LVis. HL is then the sn4 enthalpy scaled to sn4 - sn5, and HV is the sn6
    ''' enthalpy scaled to sn6 + sn7. CALCRE turns their difference into mass flow. The S1 parameter
    ''' shadows the field and only feeds GETSHS.
    ''' </summary>
    Public Sub CALCLIQPD(ByVal sn2 As Single, ByVal sn4 As Single, ByVal sn5 As Single, ByVal sn6 As Single, ByVal sn7 As Single, ByVal S1 As Single)
        Tons = sn2
        T2 = sn4 - sn5
        T = sn4
        R22Sub.GETPSIA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SatPsia = R22Sub.Spad0
        ' DisPsia is SatPsia plus 3; THCDT and CALCDISPD read it later, so they give meaningful
        ' results only after this method has run.
        DisPsia = SatPsia + 3
        T1 = sn4
        R22Sub.GETVOL(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        ' For example, Vol1 0.0133 at sn4 100 with sn5 10 becomes 0.0133 × 549.67 / 559.67 ≈
        ' 0.01306.
        GETSVOL(T2, T1)
        LVol = Vol2
        LDens = Den2
        ' Always equals sn5, recovered from the two temperatures.
        ALSc = T1 - T2
        T = T2
        Dens = LDens
        CALCVIS(T, Dens)
        If eflag = 1 Then Exit Sub
        LVis = Kine
        ' T was moved to T2 for the viscosity lookup, so all three temperatures are set back to
        ' their sn4 values before the enthalpy pass.
        T2 = sn4 - sn5
        T1 = sn4
        T = sn4
        R22Sub.GETENTH(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad0
        R22Sub.GETVOL(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOL(T2, T1)
        ' GETSHS uses the Vol2/Vol1 ratio from the GETSVOL call just above, so HL is the sn4
        ' enthalpy times that ratio.
        GETSHS(H1, S1)
        HL = H2
        T1 = sn6
        T = sn6
        R22Sub.GETENTH(T)
        If R22Sub.eflag = 1 Then Exit Sub
        ' The sn6 pass reads Spad1 instead of Spad0, for both enthalpy and volume.
        H1 = R22Sub.Spad1
        R22Sub.GETVOL(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        T2 = sn6 + sn7
        ' Always equals sn7.
        ASSh = T2 - T1
        GETSVOL(T2, T1)
        GETSHS(H1, S1)
        HV = H2
        CALCRE(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
    End Sub
    ''' <summary>
    ''' Suction state at sn6 + sn7. Mass flow is recomputed for these tons from the HV and HL left
    ''' by CALCLIQPD. The sn6 volume is then scaled to sn6 + sn7 for SVol and SDens, and SVis comes
    ''' from the ViscosityV lookup in CALCVIS1.
    ''' </summary>
    Public Sub CALCSUCPD(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCRE(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        T2 = sn6 + sn7
        T = sn6
        R22Sub.GETPSIA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SucPsia = R22Sub.Spad0
        T1 = sn6
        R22Sub.GETVOL(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOL(T2, T1)
        SVol = Vol2
        SDens = Den2
        T = T2
        Dens = SDens
        CALCVIS1(T, Dens)
        If eflag = 1 Then Exit Sub
        SVis = Kine
    End Sub
    ''' <summary>
    ''' Discharge state. THCDT finds DisTemp from DisPsia; the volume at the temperature for DisPsia
    ''' is then scaled up to DisTemp, giving DVol, DDens and DVis.
    ''' </summary>
    Public Sub CALCDISPD(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCRE(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        THCDT(sn6, sn7)
        T2 = DisTemp
        Psia = DisPsia
        ' GETTEMP returns the temperature directly rather than through Spad0 or Spad1.
        T1 = R22Sub.GETTEMP(Psia)
        R22Sub.GETVOL(T1)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOL(T2, T1)
        DVol = Vol2
        DDens = Den2
        T = T2
        Dens = DDens
        CALCVIS1(T, Dens)
        If eflag = 1 Then Exit Sub
        DVis = Kine
    End Sub
    ''' <summary>
    ''' Kinematic viscosity from the ViscosityL column of ViscR22.xml, keyed by the string GETVISC
    ''' returns. The looked-up value is scaled by 0.41338, divided by Dens × 0.016018 and scaled by
    ''' 0.0000107639 into Kine. A zero Dens sets eflag and leaves Kine unchanged.
    ''' </summary>
    Public Sub CALCVIS(ByVal T As Single, ByVal Dens As Single)
        Dim x As String
        Dim Visc As Single
        Dim Kine1 As Single
        x = R22Sub.GETVISC(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        ' The first call returns the TempF column itself; comparing it with x tests for an exact
        ' row, and the LessThan form is used otherwise.
        If RPCalcXmlDataSet.RefrigCalc("TempF", x, "TempF", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") = x Then
            Visc = RPCalcXmlDataSet.RefrigCalc("TempF", x, "ViscosityL", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") * 0.41338
        Else
            Visc = RPCalcXmlDataSet.RefrigCalc("LessThan", "TempF", x, "ViscosityL", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") * 0.41338
        End If
        If Dens = 0 Then
            eflag = 1
            Exit Sub
        End If
        ' For example, Visc 0.1 and Dens 80 give 1 / 1.28144 × 0.1 ≈ 0.07804, then Kine ≈ 8.40e-7.
        Kine1 = 1 / (Dens * 0.016018) * Visc
        Kine = Kine1 * 0.0000107639
    End Sub
    ''' <summary>
    ''' Same steps as CALCVIS, but it reads the ViscosityV column; the suction and discharge methods
    ''' use this one.
    ''' </summary>
    Public Sub CALCVIS1(ByVal T As Single, ByVal Dens As Single)
        Dim x As String
        Dim Visc As Single
        Dim Kine1 As Single
        x = R22Sub.GETVISC(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        If RPCalcXmlDataSet.RefrigCalc("TempF", x, "TempF", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") = x Then
            Visc = RPCalcXmlDataSet.RefrigCalc("TempF", x, "ViscosityV", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") * 0.41338
        Else
            Visc = RPCalcXmlDataSet.RefrigCalc("LessThan", "TempF", x, "ViscosityV", "PropR22Visc", "ViscR22.xml", "ViscR22.xsd") * 0.41338
        End If
        If Dens = 0 Then
            eflag = 1
            Exit Sub
        End If
        Kine1 = 1 / (Dens * 0.016018) * Visc
        Kine = Kine1 * 0.0000107639
    End Sub
    ''' <summary>
    ''' Cont is the inside volume per foot for an ID in inches: ID² × 0.7854 gives square inches, ×
    ''' 12 gives inches of length, and / 1728 converts cubic inches to cubic feet. Cont × Lngth /
    ''' Vol gives LbRef. For example, ID 1 gives Cont ≈ 0.005454, and with Lngth 100 and Vol 0.0133
    ''' that gives LbRef ≈ 41.0 before RNDNBR. Cont stays in its field for CALCVEL.
    ''' </summary>
    Public Function CALCLB(ByVal ID As Single, ByVal Lngth As Single, ByVal Vol As Single)
        eflag = 0
        On Error GoTo err
        Cont = ID ^ 2 * 0.7854 * 12 / 1728
        LbRef = Cont * Lngth / Vol
        LbRef = RpFunc.RNDNBR(LbRef, 1)
        Return LbRef
' Reached only on a run-time error, because Return leaves first; eflag becomes 1 and the untyped
' function returns Nothing.
err:    eflag = 1
    End Function
    ''' <summary>
    ''' RE = HV - HL, LbTon = 200 / RE and LbMin = LbTon × Tons, each passed through RNDNBR with 2;
    ''' ALbHr is the rounded LbMin × 60. For example, HV 110, HL 40 and Tons 5 give RE 70, LbTon ≈
    ''' 2.857 and LbMin ≈ 14.29.
    ''' </summary>
    Public Sub CALCRE(ByVal HV As Single, ByVal HL As Single, ByVal Tons As Single)
        eflag = 0
        On Error GoTo err
        RE = HV - HL
        LbTon = 200 / RE
        LbMin = LbTon * Tons
        RE = RpFunc.RNDNBR(RE, 2)
        LbTon = RpFunc.RNDNBR(LbTon, 2)
        LbMin = RpFunc.RNDNBR(LbMin, 2)
        ALbHr = LbMin * 60
        ' Clearing the handler and exiting keeps the normal path from falling into the err label.
        On Error GoTo 0
        Exit Sub
err:    eflag = 1
    End Sub
    ''' <summary>
    ''' Vol × LbMin is volume per minute. Dividing by Cont, from the latest CALCLB*, gives feet per
    ''' minute, and /60 gives VelFts. For example, Vol 0.5, LbMin 14.29 and Cont 0.005454 give about
    ''' 1310 ft/min, or 21.8 ft/s. The LbMin parameter shadows the field.
    ''' </summary>
    Public Function CALCVEL(ByVal Vol As Single, ByVal LbMin As Single)
        eflag = 0
        On Error GoTo err
        Dim x As Single
        x = (Vol * LbMin)
        VelFts = (x / Cont / 60)
        VelFtm = VelFts * 60
        Return VelFtm
err:    eflag = 1
    End Function
    ''' <summary>
    ''' dc is ID in feet, and x is VelFts × dc / Visc, a Reynolds number when Visc is a kinematic
    ''' viscosity in the same units. F = 0.0055 × (1 + (0.1/dc + 10^6/x)^0.333). D1 = F × El/dc ×
    ''' V²/(2 × 32.174) is head loss in feet, and × Dens/144 gives FrcLoss. This Sub form only sets
    ''' the field.
    ''' </summary>
    Public Sub CALCPLOSS(ByVal ID As Single, ByVal VelFts As Single, ByVal Visc As Single, ByVal El As Single, ByVal Dens As Single)
        eflag = 0
        On Error GoTo err
        Dim F, D1, leftside, rightside, comb, combp, R, Velh As Single
        Dim dc As Single = ID / 12
        Dim x As Single = VelFts * dc / Visc
        leftside = 0.1 / dc
        rightside = 10 ^ 6 / x
        comb = leftside + rightside
        combp = comb ^ 0.333
        ' For example, ID 1, V 20 and Visc 2e-6 give x ≈ 833,333, comb = 1.2 + 1.2 = 2.4, combp ≈
        ' 1.338 and F ≈ 0.01286; El 100 then gives D1 ≈ 95.9, and Dens 70 gives FrcLoss ≈ 46.6.
        F = 0.0055 * (1 + combp)
        R = El / dc
        Velh = VelFts ^ 2 / (2 * 32.174)
        D1 = F * R * Velh
        ' Dividing by 144 turns a per-square-foot result into a per-square-inch one.
        FrcLoss = (Dens / 144) * D1
        On Error GoTo 0
        Exit Sub
err:    eflag = 1
    End Sub
    ''' <summary>
    ''' The sn6 state (Vol1, H1, S1) is scaled to sn6 + sn7 + 75, and the resulting S2 becomes the
    ''' target Consts. The reference then moves to the temperature for DisPsia, and T2 climbs one
    ''' degree per pass until the scaled entropy reaches Consts. The result must follow CALCLIQPD,
    ''' which sets DisPsia.
    ''' </summary>
    Public Sub THCDT(ByVal sn6 As Single, ByVal sn7 As Single)
        T = sn6
        T1 = T
        R22Sub.GETVOL(T)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTH(T)
        H1 = R22Sub.Spad1
        R22Sub.GETENTRO(T)
        S1 = R22Sub.Spad1
        T2 = sn6 + sn7 + 75
        GETSVOL(T2, T1)
        GETSHS(H1, S1)
        Consts = S2
        Psia = DisPsia
        T1 = R22Sub.GETTEMP(Psia)
        R22Sub.GETVOL(T1)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTRO(T1)
        S1 = R22Sub.Spad1
        T2 = T2 + 1
        ' S2 = S1 × (T2 + 459.67)/(T1 + 459.67) rises with T2 only when S1 is positive, and the
        ' loop's end depends on that. Both equality and overshoot end the search, so T2 is the
        ' first whole-degree step not below Consts.
        Do
            GETSVOL(T2, T1)
            S2 = S1 * (Vol2 / Vol1)
            If S2 = Consts Then
                Exit Do
            ElseIf S2 < Consts Then
                T2 = T2 + 1
            Else
                Exit Do
            End If
        Loop
        Dim Tdisp As Single
        Tdisp = RpFunc.RNDNBR(T2, 0)
        ' Removes the 75 added to the starting T2; for example, Tdisp 215 gives DisTemp 140.
        DisTemp = RpFunc.RNDNBR((Tdisp - 75), 0)
    End Sub
    ''' <summary>
    ''' Scales Vol1 from T1 to T2 by the ratio of absolute temperatures (°F + 459.67) and sets Den2
    ''' to its reciprocal. For example, Vol1 1.0 at 40 becomes 1.0 × 509.67/499.67 ≈ 1.020 at 50,
    ''' with Den2 ≈ 0.980.
    ''' </summary>
    Public Sub GETSVOL(ByVal T2 As Single, ByVal T1 As Single)
        Vol2 = Vol1 * (T2 + 459.67) / (T1 + 459.67)
        Den2 = 1 / Vol2
    End Sub
    ''' <summary>
    ''' Uses the Vol2/Vol1 ratio from the latest GETSVOL*, so it must follow that call; for example,
    ''' ratio 1.02 takes H1 100 to H2 102.
    ''' </summary>
    Public Sub GETSHS(ByVal H1 As Single, ByVal S1 As Single)
        H2 = H1 * (Vol2 / Vol1)
        S2 = S1 * (Vol2 / Vol1)
    End Sub

    ''' <summary>
    ''' Same sequence as CALCLIQPD, using R22Sub's A lookups, GETSVOLA, GETSHSA, CALCVISA and
    ''' CALCREA.
    ''' </summary>
    Public Sub CALCLIQPDA(ByVal sn2 As Single, ByVal sn4 As Single, ByVal sn5 As Single, ByVal sn6 As Single, ByVal sn7 As Single, ByVal S1 As Single)
        Tons = sn2
        T2 = sn4 - sn5
        T = sn4
        R22Sub.GETPSIAA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SatPsia = R22Sub.Spad0
        DisPsia = SatPsia + 3
        T1 = sn4
        R22Sub.GETVOLA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLA(T2, T1)
        LVol = Vol2
        LDens = Den2
        ALSc = T1 - T2
        T = T2
        Dens = LDens
        CALCVISA(T, Dens)
        If eflag = 1 Then Exit Sub
        LVis = Kine
        T2 = sn4 - sn5
        T1 = sn4
        T = sn4
        R22Sub.GETENTHA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad0
        R22Sub.GETVOLA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLA(T2, T1)
        GETSHSA(H1, S1)
        HL = H2
        T1 = sn6
        T = sn6
        R22Sub.GETENTHA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad1
        R22Sub.GETVOLA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        T2 = sn6 + sn7
        ASSh = T2 - T1
        GETSVOLA(T2, T1)
        GETSHSA(H1, S1)
        HV = H2
        CALCREA(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same as CALCSUCPD with the A lookups; it needs HV and HL from CALCLIQPDA.
    ''' </summary>
    Public Sub CALCSUCPDA(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREA(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        T2 = sn6 + sn7
        T = sn6
        R22Sub.GETPSIAA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SucPsia = R22Sub.Spad0
        T1 = sn6
        R22Sub.GETVOLA(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLA(T2, T1)
        SVol = Vol2
        SDens = Den2
        T = T2
        Dens = SDens
        CALCVIS1A(T, Dens)
        If eflag = 1 Then Exit Sub
        SVis = Kine
    End Sub
    ''' <summary>
    ''' Same as CALCDISPD with the A lookups and THCDTA.
    ''' </summary>
    Public Sub CALCDISPDA(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREA(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        THCDTA(sn6, sn7)
        T2 = DisTemp
        Psia = DisPsia
        T1 = R22Sub.GETTEMPA(Psia)
        R22Sub.GETVOLA(T1)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLA(T2, T1)
        DVol = Vol2
        DDens = Den2
        T = T2
        Dens = DDens
        CALCVIS1A(T, Dens)
        If eflag = 1 Then Exit Sub
        DVis = Kine
    End Sub
    ''' <summary>
    ''' Like CALCVIS but against Prop134A.xml and the ViscosL column; Dens is checked before the
    ''' table is read, so a zero density skips the lookup.
    ''' </summary>
    Public Sub CALCVISA(ByVal T As Single, ByVal Dens As Single)
        Dim x As String
        Dim Visc, Kine1 As Single
        x = R22Sub.GETVISCA(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        If Dens = 0 Then
            eflag = 1
            Exit Sub
        End If
        If RPCalcXmlDataSet.RefrigCalc("TempF", x, "TempF", "Prop134A", "Prop134A.xml", "Prop134A.xsd") = x Then
            Visc = RPCalcXmlDataSet.RefrigCalc("TempF", x, "ViscosL", "Prop134A", "Prop134A.xml", "Prop134A.xsd") * 0.41338
        Else
            Visc = RPCalcXmlDataSet.RefrigCalc("LessThan", "TempF", x, "ViscosL", "Prop134A", "Prop134A.xml", "Prop134A.xsd") * 0.41338
        End If
        Kine1 = 1 / (Dens * 0.016018) * Visc
        Kine = Kine1 * 0.0000107639
    End Sub
    ''' <summary>
    ''' Reads ViscosV from Prop134A.xml; when no exact row matches, it calls RefrigCalcAdd instead
    ''' of RefrigCalc.
    ''' </summary>
    Public Sub CALCVIS1A(ByVal T As Single, ByVal Dens As Single)
        Dim x As String
        Dim Visc, Kine1 As Single
        x = R22Sub.GETVISCA(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        If RPCalcXmlDataSet.RefrigCalc("TempF", x, "TempF", "Prop134A", "Prop134A.xml", "Prop134A.xsd") = x Then
            Visc = RPCalcXmlDataSet.RefrigCalc("TempF", x, "ViscosV", "Prop134A", "Prop134A.xml", "Prop134A.xsd") * 0.41338
        Else
            Visc = RPCalcXmlDataSet.RefrigCalcAdd("LessThan", "TempF", x, "ViscosV", "Prop134A", "Prop134A.xml", "Prop134A.xsd") * 0.41338
        End If
        If Dens = 0 Then
            eflag = 1
            Exit Sub
        End If
        Kine1 = 1 / (Dens * 0.016018) * Visc
        Kine = Kine1 * 0.0000107639
    End Sub
    ''' <summary>
    ''' Same arithmetic as CALCLB; it also sets Cont for the A velocity function.
    ''' </summary>
    Public Function CALCLBA(ByVal ID As Single, ByVal Lngth As Single, ByVal Vol As Single)
        eflag = 0
        On Error GoTo err
        Cont = ID ^ 2 * 0.7854 * 12 / 1728
        LbRef = Cont * Lngth / Vol
        LbRef = RpFunc.RNDNBR(LbRef, 1)
        Return LbRef
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same arithmetic as CALCRE.
    ''' </summary>
    Public Sub CALCREA(ByVal HV As Single, ByVal HL As Single, ByVal Tons As Single)
        eflag = 0
        On Error GoTo err
        RE = HV - HL
        LbTon = 200 / RE
        LbMin = LbTon * Tons
        RE = RpFunc.RNDNBR(RE, 2)
        LbTon = RpFunc.RNDNBR(LbTon, 2)
        LbMin = RpFunc.RNDNBR(LbMin, 2)
        ALbHr = LbMin * 60
        On Error GoTo 0
        Exit Sub
err:    eflag = 1
    End Sub
    ''' <summary>
    ''' Same as CALCVEL; it divides by the Cont left by the latest CALCLB* call of any family.
    ''' </summary>
    Public Function CALCVELA(ByVal Vol As Single, ByVal LbMin As Single)
        eflag = 0
        On Error GoTo err
        Dim x As Single
        x = (Vol * LbMin)
        VelFts = (x / Cont / 60)
        VelFtm = VelFts * 60
        Return VelFtm
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same formula as CALCPLOSS, but it also returns FrcLoss; on error it returns the Single
    ''' default, 0.
    ''' </summary>
    Public Function CALCPLOSSA(ByVal ID As Single, ByVal VelFts As Single, ByVal Visc As Single, ByVal El As Single, ByVal Dens As Single) As Single
        eflag = 0
        On Error GoTo err
        Dim F, D1, leftside, rightside, comb, combp, R, Velh As Single
        Dim dc As Single = ID / 12
        Dim x As Single = VelFts * dc / Visc
        leftside = 0.1 / dc
        rightside = 10 ^ 6 / x
        comb = leftside + rightside
        combp = comb ^ 0.333
        F = 0.0055 * (1 + combp)
        R = El / dc
        Velh = VelFts ^ 2 / (2 * 32.174)
        D1 = F * R * Velh
        FrcLoss = (Dens / 144) * D1
        Return FrcLoss
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same search as THCDT with the A lookups, using GETTEMPA for the DisPsia temperature.
    ''' </summary>
    Public Sub THCDTA(ByVal sn6 As Single, ByVal sn7 As Single)
        T = sn6
        T1 = T
        R22Sub.GETVOLA(T)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTHA(T)
        H1 = R22Sub.Spad1
        R22Sub.GETENTROA(T)
        S1 = R22Sub.Spad1
        T2 = sn6 + sn7 + 75
        GETSVOLA(T2, T1)
        GETSHSA(H1, S1)
        Consts = S2
        Psia = DisPsia
        T1 = R22Sub.GETTEMPA(Psia)
        R22Sub.GETVOLA(T1)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTROA(T1)
        S1 = R22Sub.Spad1
        T2 = T2 + 1
        Do
            GETSVOLA(T2, T1)
            S2 = S1 * (Vol2 / Vol1)
            If S2 = Consts Then
                Exit Do
            ElseIf S2 < Consts Then
                T2 = T2 + 1
            Else
                Exit Do
            End If
        Loop
        Dim Tdisp As Single
        Tdisp = RpFunc.RNDNBR(T2, 0)
        DisTemp = RpFunc.RNDNBR((Tdisp - 75), 0)
    End Sub
    ''' <summary>
    ''' Same as GETSHS; it must follow GETSVOLA.
    ''' </summary>
    Public Sub GETSHSA(ByVal H1 As Single, ByVal S1 As Single)
        H2 = H1 * (Vol2 / Vol1)
        S2 = S1 * (Vol2 / Vol1)
    End Sub

    ''' <summary>
    ''' Discharge state for the B lookups; the DisPsia temperature comes from GETVTEMPB.
    ''' </summary>
    Public Sub CALCDISPDB(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREB(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        THCDTB(sn6, sn7)
        T2 = DisTemp
        Psia = DisPsia
        T1 = R22Sub.GETVTEMPB(Psia)
        R22Sub.GETVOLB(T1)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLB(T2, T1)
        DVol = Vol2
        DDens = Den2
        T = T2
        Dens = DDens
        CALCVIS1B(T, Dens)
        If eflag = 1 Then Exit Sub
        DVis = Kine
    End Sub
    ''' <summary>
    ''' Discharge state for the C lookups; the DisPsia temperature comes from GETVTEMPC.
    ''' </summary>
    Public Sub CALCDISPDC(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREC(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        THCDTC(sn6, sn7)
        T2 = DisTemp
        Psia = DisPsia
        T1 = R22Sub.GETVTEMPC(Psia)
        R22Sub.GETVOLC(T1)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLC(T2, T1)
        DVol = Vol2
        DDens = Den2
        T = T2
        Dens = DDens
        CALCVIS1C(T, Dens)
        If eflag = 1 Then Exit Sub
        DVis = Kine
    End Sub
    ''' <summary>
    ''' Same arithmetic as CALCLB; sets Cont.
    ''' </summary>
    Public Function CALCLBB(ByVal ID As Single, ByVal Lngth As Single, ByVal Vol As Single)
        eflag = 0
        On Error GoTo err
        Cont = ID ^ 2 * 0.7854 * 12 / 1728
        LbRef = Cont * Lngth / Vol
        LbRef = RpFunc.RNDNBR(LbRef, 1)
        Return LbRef
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same arithmetic as CALCLB; sets Cont.
    ''' </summary>
    Public Function CALCLBC(ByVal ID As Single, ByVal Lngth As Single, ByVal Vol As Single)
        eflag = 0
        On Error GoTo err
        Cont = ID ^ 2 * 0.7854 * 12 / 1728
        LbRef = Cont * Lngth / Vol
        LbRef = RpFunc.RNDNBR(LbRef, 1)
        Return LbRef
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same as CALCLIQPD with the B lookups; pressure comes from GETLPSIAB and viscosity from
    ''' CALCVISB.
    ''' </summary>
    Public Sub CALCLIQPDB(ByVal sn2 As Single, ByVal sn4 As Single, ByVal sn5 As Single, ByVal sn6 As Single, ByVal sn7 As Single, ByVal S1 As Single)
        Tons = sn2
        T2 = sn4 - sn5
        T = sn4
        R22Sub.GETLPSIAB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SatPsia = R22Sub.Spad0
        DisPsia = SatPsia + 3
        T1 = sn4
        R22Sub.GETVOLB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLB(T2, T1)
        LVol = Vol2
        LDens = Den2
        ALSc = T1 - T2
        T = T2
        Dens = LDens
        CALCVISB(T, Dens)
        If eflag = 1 Then Exit Sub
        LVis = Kine
        T2 = sn4 - sn5
        T1 = sn4
        T = sn4
        R22Sub.GETENTHB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad0
        R22Sub.GETVOLB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLB(T2, T1)
        GETSHSB(H1, S1)
        HL = H2
        T1 = sn6
        T = sn6
        R22Sub.GETENTHB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad1
        R22Sub.GETVOLB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        T2 = sn6 + sn7
        ASSh = T2 - T1
        GETSVOLB(T2, T1)
        GETSHSB(H1, S1)
        HV = H2
        CALCREB(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same as CALCLIQPD with the C lookups; pressure comes from GETLPSIAC and viscosity from
    ''' CALCVISC.
    ''' </summary>
    Public Sub CALCLIQPDC(ByVal sn2 As Single, ByVal sn4 As Single, ByVal sn5 As Single, ByVal sn6 As Single, ByVal sn7 As Single, ByVal S1 As Single)
        Tons = sn2
        T2 = sn4 - sn5
        T = sn4
        R22Sub.GETLPSIAC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SatPsia = R22Sub.Spad0
        DisPsia = SatPsia + 3
        T1 = sn4
        R22Sub.GETVOLC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLC(T2, T1)
        LVol = Vol2
        LDens = Den2
        ALSc = T1 - T2
        T = T2
        Dens = LDens
        CALCVISC(T, Dens)
        If eflag = 1 Then Exit Sub
        LVis = Kine
        T2 = sn4 - sn5
        T1 = sn4
        T = sn4
        R22Sub.GETENTHC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad0
        R22Sub.GETVOLC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad0
        GETSVOLC(T2, T1)
        GETSHSC(H1, S1)
        HL = H2
        T1 = sn6
        T = sn6
        R22Sub.GETENTHC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        H1 = R22Sub.Spad1
        R22Sub.GETVOLC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        T2 = sn6 + sn7
        ASSh = T2 - T1
        GETSVOLC(T2, T1)
        GETSHSC(H1, S1)
        HV = H2
        CALCREC(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
    End Sub
    ''' <summary>
    ''' Same formula as CALCPLOSSA.
    ''' </summary>
    Public Function CALCPLOSSB(ByVal ID As Single, ByVal VelFts As Single, ByVal Visc As Single, ByVal El As Single, ByVal Dens As Single) As Single
        eflag = 0
        On Error GoTo err
        Dim F, D1, leftside, rightside, comb, combp, R, Velh As Single
        Dim dc As Single = ID / 12
        Dim x As Single = VelFts * dc / Visc
        leftside = 0.1 / dc
        rightside = 10 ^ 6 / x
        comb = leftside + rightside
        combp = comb ^ 0.333
        F = 0.0055 * (1 + combp)
        R = El / dc
        Velh = VelFts ^ 2 / (2 * 32.174)
        D1 = F * R * Velh
        FrcLoss = (Dens / 144) * D1
        Return FrcLoss
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same formula as CALCPLOSSA.
    ''' </summary>
    Public Function CALCPLOSSC(ByVal ID As Single, ByVal VelFts As Single, ByVal Visc As Single, ByVal El As Single, ByVal Dens As Single) As Single
        eflag = 0
        On Error GoTo err
        Dim F, D1, leftside, rightside, comb, combp, R, Velh As Single
        Dim dc As Single = ID / 12
        Dim x As Single = VelFts * dc / Visc
        leftside = 0.1 / dc
        rightside = 10 ^ 6 / x
        comb = leftside + rightside
        combp = comb ^ 0.333
        F = 0.0055 * (1 + combp)
        R = El / dc
        Velh = VelFts ^ 2 / (2 * 32.174)
        D1 = F * R * Velh
        FrcLoss = (Dens / 144) * D1
        Return FrcLoss
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same arithmetic as CALCRE.
    ''' </summary>
    Public Sub CALCREB(ByVal HV As Single, ByVal HL As Single, ByVal Tons As Single)
        eflag = 0
        On Error GoTo err
        RE = HV - HL
        LbTon = 200 / RE
        LbMin = LbTon * Tons
        RE = RpFunc.RNDNBR(RE, 2)
        LbTon = RpFunc.RNDNBR(LbTon, 2)
        LbMin = RpFunc.RNDNBR(LbMin, 2)
        ALbHr = LbMin * 60
        On Error GoTo 0
        Exit Sub
err:    eflag = 1
    End Sub
    ''' <summary>
    ''' Same arithmetic as CALCRE.
    ''' </summary>
    Public Sub CALCREC(ByVal HV As Single, ByVal HL As Single, ByVal Tons As Single)
        eflag = 0
        On Error GoTo err
        RE = HV - HL
        LbTon = 200 / RE
        LbMin = LbTon * Tons
        RE = RpFunc.RNDNBR(RE, 2)
        LbTon = RpFunc.RNDNBR(LbTon, 2)
        LbMin = RpFunc.RNDNBR(LbMin, 2)
        ALbHr = LbMin * 60
        On Error GoTo 0
        Exit Sub
err:    eflag = 1
    End Sub
    ''' <summary>
    ''' Suction state for the B lookups; pressure comes from GETVPSIAB, and HV and HL must come from
    ''' CALCLIQPDB.
    ''' </summary>
    Public Sub CALCSUCPDB(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREB(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        T2 = sn6 + sn7
        T = sn6
        R22Sub.GETVPSIAB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SucPsia = R22Sub.Spad0
        T1 = sn6
        R22Sub.GETVOLB(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLB(T2, T1)
        SVol = Vol2
        SDens = Den2
        T = T2
        Dens = SDens
        CALCVIS1B(T, Dens)
        If eflag = 1 Then Exit Sub
        SVis = Kine
    End Sub
    ''' <summary>
    ''' Suction state for the C lookups; pressure comes from GETVPSIAC, and HV and HL must come from
    ''' CALCLIQPDC.
    ''' </summary>
    Public Sub CALCSUCPDC(ByVal sn2 As Single, ByVal sn6 As Single, ByVal sn7 As Single)
        Tons = sn2
        CALCREC(HV, HL, Tons)
        If eflag = 1 Then Exit Sub
        T2 = sn6 + sn7
        T = sn6
        R22Sub.GETVPSIAC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        SucPsia = R22Sub.Spad0
        T1 = sn6
        R22Sub.GETVOLC(T)
        If R22Sub.eflag = 1 Then Exit Sub
        Vol1 = R22Sub.Spad1
        GETSVOLC(T2, T1)
        SVol = Vol2
        SDens = Den2
        T = T2
        Dens = SDens
        CALCVIS1C(T, Dens)
        If eflag = 1 Then Exit Sub
        SVis = Kine
    End Sub
    ''' <summary>
    ''' Same as CALCVEL; untyped, so it returns Nothing on error.
    ''' </summary>
    Public Function CALCVELB(ByVal Vol As Single, ByVal LbMin As Single)
        eflag = 0
        On Error GoTo err
        Dim x As Single
        x = (Vol * LbMin)
        VelFts = (x / Cont / 60)
        VelFtm = VelFts * 60
        Return VelFtm
err:    eflag = 1
    End Function
    ''' <summary>
    ''' Same as CALCVEL, but typed Single, so it returns 0 on error.
    ''' </summary>
    Public Function CALCVELC(ByVal Vol As Single, ByVal LbMin As Single) As Single
        eflag = 0
        On Error GoTo err
        Dim x As Single
        x = (Vol * LbMin)
        VelFts = (x / Cont / 60)
        VelFtm = VelFts * 60
        Return VelFtm
err:    eflag = 1
    End Function
    ''' <summary>
    ''' No table is read here. GETVISCB fills R22Sub.LCP407, and Kine is that value times 0.00067197
    ''' / Dens.
    ''' </summary>
    Public Sub CALCVISB(ByVal T As Single, ByVal Dens As Single)
        R22Sub.GETVISCB(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        Kine = R22Sub.LCP407 * (0.00067197 / Dens)
    End Sub
    ''' <summary>
    ''' Like CALCVISB but uses R22Sub.VCP407.
    ''' </summary>
    Public Sub CALCVIS1B(ByVal T As Single, ByVal Dens As Single)
        R22Sub.GETVISCB(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        Kine = R22Sub.VCP407 * (0.00067197 / Dens)
    End Sub
    ''' <summary>
    ''' Like CALCVISB but calls GETVISCC and uses R22Sub.VCP410.
    ''' </summary>
    Public Sub CALCVIS1C(ByVal T As Single, ByVal Dens As Single)
        R22Sub.GETVISCC(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        Kine = R22Sub.VCP410 * (0.00067197 / Dens)
    End Sub
    ''' <summary>
    ''' Like CALCVIS1C but uses R22Sub.LCP410.
    ''' </summary>
    Public Sub CALCVISC(ByVal T As Single, ByVal Dens As Single)
        R22Sub.GETVISCC(T)
        If R22Sub.eflag = 1 Then eflag = 1 : Exit Sub
        Kine = R22Sub.LCP410 * (0.00067197 / Dens)
    End Sub
    ''' <summary>
    ''' Same as GETSHS; it must follow GETSVOLB.
    ''' </summary>
    Public Sub GETSHSB(ByVal H1 As Single, ByVal S1 As Single)
        H2 = H1 * (Vol2 / Vol1)
        S2 = S1 * (Vol2 / Vol1)
    End Sub
    ''' <summary>
    ''' Same as GETSHS; it must follow GETSVOLC.
    ''' </summary>
    Public Sub GETSHSC(ByVal H1 As Single, ByVal S1 As Single)
        H2 = H1 * (Vol2 / Vol1)
        S2 = S1 * (Vol2 / Vol1)
    End Sub
    ''' <summary>
    ''' Same as GETSVOL.
    ''' </summary>
    Public Sub GETSVOLA(ByVal T2 As Single, ByVal T1 As Single)
        Vol2 = Vol1 * (T2 + 459.67) / (T1 + 459.67)
        Den2 = 1 / Vol2
    End Sub
    ''' <summary>
    ''' Same as GETSVOL.
    ''' </summary>
    Public Sub GETSVOLC(ByVal T2 As Single, ByVal T1 As Single)
        Vol2 = Vol1 * (T2 + 459.67) / (T1 + 459.67)
        Den2 = 1 / Vol2
    End Sub
    ''' <summary>
    ''' Same as GETSVOL.
    ''' </summary>
    Public Sub GETSVOLB(ByVal T2 As Single, ByVal T1 As Single)
        Vol2 = Vol1 * (T2 + 459.67) / (T1 + 459.67)
        Den2 = 1 / Vol2
    End Sub
    ''' <summary>
    ''' Same search as THCDT with the B lookups, using GETVTEMPB for the DisPsia temperature.
    ''' </summary>
    Public Sub THCDTB(ByVal sn6 As Single, ByVal sn7 As Single)
        T = sn6
        T1 = T
        R22Sub.GETVOLB(T)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTHB(T)
        H1 = R22Sub.Spad1
        R22Sub.GETENTROB(T)
        S1 = R22Sub.Spad1
        T2 = sn6 + sn7 + 75
        GETSVOLB(T2, T1)
        GETSHSB(H1, S1)
        Consts = S2
        Psia = DisPsia
        T1 = R22Sub.GETVTEMPB(Psia)
        R22Sub.GETVOLB(T1)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTROB(T1)
        S1 = R22Sub.Spad1
        T2 = T2 + 1
        Do
            GETSVOLB(T2, T1)
            S2 = S1 * (Vol2 / Vol1)
            If S2 = Consts Then
                Exit Do
            ElseIf S2 < Consts Then
                T2 = T2 + 1
            Else
                Exit Do
            End If
        Loop
        Dim Tdisp As Single
        Tdisp = RpFunc.RNDNBR(T2, 0)
        DisTemp = RpFunc.RNDNBR((Tdisp - 75), 0)
    End Sub
    ''' <summary>
    ''' Same search with the C lookups. Its parameters are ByRef Object, so T = sn6 and sn6 + sn7 +
    ''' 75 are converted at run time.
    ''' </summary>
    Public Sub THCDTC(ByRef sn6 As Object, ByRef sn7 As Object)
        T = sn6
        T1 = T
        R22Sub.GETVOLC(T)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTHC(T)
        H1 = R22Sub.Spad1
        R22Sub.GETENTROC(T)
        S1 = R22Sub.Spad1
        T2 = sn6 + sn7 + 75
        GETSVOLC(T2, T1)
        GETSHSC(H1, S1)
        Consts = S2
        Psia = DisPsia
        T1 = R22Sub.GETVTEMPC(Psia)
        R22Sub.GETVOLC(T1)
        Vol1 = R22Sub.Spad1
        R22Sub.GETENTROC(T1)
        S1 = R22Sub.Spad1
        T2 = T2 + 1
        Do
            GETSVOLC(T2, T1)
            S2 = S1 * (Vol2 / Vol1)
            If S2 = Consts Then
                Exit Do
            ElseIf S2 < Consts Then
                T2 = T2 + 1
            Else
                Exit Do
            End If
        Loop
        Dim Tdisp As Single
        Tdisp = RpFunc.RNDNBR(T2, 0)
        DisTemp = RpFunc.RNDNBR((Tdisp - 75), 0)
    End Sub
End Class
