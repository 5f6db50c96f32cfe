Public Class EngineTests

    ' A 5-ton system at 115 F condensing, 10 F subcooling, 45 F suction and 15 F superheat with
    ' 50 ft of liquid, suction and discharge line, in PassLineValues's order for R-22 (0) or R410A (3).
    Private Function SizeFiveTons(ByVal intRefrig As Integer, ByVal liq As Lline, ByVal suc As Sline, ByVal dis As Dline) As R22Calc
        Dim props As New R22Sub
        Dim calc As New R22Calc
        ' The R410A routines carry the suffix C.
        Dim c As String = If(intRefrig = 0, "", "C")
        CallByName(props, "GETENTRO" & c, CallType.Method, 45)
        CallByName(calc, "CALCLIQPD" & c, CallType.Method, 5, 115, 10, 45, 15, props.Spad1)
        CallByName(liq, "LiquidLine" & c, CallType.Method, 115, 50, 0, 0, 0, 0, 0, 0, 0, calc.LVol, calc.LbMin, calc.LDens, calc.LVis, calc.SatPsia)
        CallByName(calc, "CALCSUCPD" & c, CallType.Method, 5, 45, 15)
        CallByName(suc, "SuctionLine" & c, CallType.Method, 5, 5, 50, 0, 0, 0, 0, 0, 0, 0, calc.SVol, calc.LbMin, calc.SDens, calc.SVis, calc.SucPsia, calc.HV, calc.HL)
        CallByName(calc, "CALCDISPD" & c, CallType.Method, 5, 45, 15)
        CallByName(dis, "DischargeLine" & c, CallType.Method, 5, 5, 50, 0, 0, 0, 0, 0, 0, 0, calc.DVol, calc.LbMin, calc.DDens, calc.DVis, calc.HV, calc.HL, calc.DisPsia)
        Return calc
    End Function

    <Theory>
    <InlineData(0, 257.5F)>
    <InlineData(3, 407.0F)>
    Public Sub FiveTonLinesLoseLessAndSlowDownAsThePipeGrows(ByVal intRefrig As Integer, ByVal sngSatPsia As Single)
        Dim liq As New Lline, suc As New Sline, dis As New Dline
        Dim calc As R22Calc = SizeFiveTons(intRefrig, liq, suc, dis)

        Assert.Equal(0, CInt(calc.eflag))
        Assert.InRange(calc.SatPsia, sngSatPsia - 2, sngSatPsia + 2)
        For z As Integer = 1 To 16
            Assert.True(liq.LIQAR(z, 3) < liq.LIQAR(z - 1, 3) And liq.LIQAR(z, 5) < liq.LIQAR(z - 1, 5), "liquid row " & z)
            Assert.True(suc.SUCAR(z, 3) < suc.SUCAR(z - 1, 3) And suc.SUCAR(z, 4) < suc.SUCAR(z - 1, 4), "suction row " & z)
            Assert.True(dis.DISAR(z, 3) < dis.DISAR(z - 1, 3) And dis.DISAR(z, 4) < dis.DISAR(z - 1, 4), "discharge row " & z)
        Next
        ' Common practice for 5 tons: a 1/2 in liquid line loses a few psi over 50 ft, and 7/8 to
        ' 1 3/8 in suction lines (rows 6 to 8) carry the gas at hundreds to low thousands of fpm.
        Assert.InRange(liq.LIQAR(3, 3), 1.0F, 5.0F)
        Assert.InRange(suc.SUCAR(6, 4), 1000.0F, 3000.0F)
        Assert.InRange(suc.SUCAR(8, 4), 500.0F, 1500.0F)
        ' THCDT ended on a discharge temperature above condensing.
        Assert.InRange(calc.DisTemp, 150.0F, 230.0F)
    End Sub

    <Fact>
    Public Sub OutsideTheTablesSetsEflagAndKeepsTheLastValues()
        Dim props As New R22Sub
        props.GETPSIA(115)
        Dim sngPsia As Single = props.Spad0
        Assert.Equal(115.0F, props.GETTEMP(sngPsia), 2)
        Assert.Equal("105", props.GETVISC(105.6F))
        Assert.Equal(0, CInt(props.eflag))

        props.GETPSIA(250)
        Assert.Equal(1, CInt(props.eflag))
        Assert.Equal(sngPsia, props.Spad0)
        props.GETTEMP(5)
        Assert.Equal(1, CInt(props.eflag))
        Assert.Equal("", props.GETVISC(-60))
        Assert.Equal(1, CInt(props.eflag))
        props.GETVISCC(320)
        Assert.Equal(1, CInt(props.eflag))
        props.GETVOL(45)
        Assert.Equal(0, CInt(props.eflag))
    End Sub

    <Fact>
    Public Sub BlendsBoilAtTheBubbleAndCondenseAtTheDew()
        Dim props As New R22Sub
        props.GETLPSIAB(45)
        Dim sngBubble As Single = props.Spad0
        props.GETVPSIAB(45)
        Assert.True(sngBubble > props.Spad0 + 10, "R-407C glides")
        Assert.True(props.GETLTEMPB(100) < props.GETVTEMPB(100))
        props.GETVISCB(45)
        Assert.True(props.LCP407 > 10 * props.VCP407)
        props.GETPSIAA(40)
        Assert.Equal(40.0F, props.GETTEMPA(props.Spad0), 2)
        Assert.Equal(0, CInt(props.eflag))
    End Sub

End Class
