''' <summary>
''' Saturated refrigerant properties read from the tables beside the program and interpolated
''' between their rows: deg F, psia, ft3/lb, Btu/lb and Btu/lb.R, with enthalpy and entropy 0 for
''' saturated liquid at -40 deg F. No suffix is R-22 (PropR22A.xml, viscosity in ViscR22.xml), A
''' is R-134A (Prop134A.xml), B is R-407C (PropR407C.xml) and C is R-410A (PropR410A.xml); for B
''' and C the liquid is at its bubble point and the vapour at its dew point. Spad0 holds the
''' liquid value (or the pressure) and Spad1 the vapour value. Each routine sets eflag to 0, or to
''' 1 when asked outside its table, and then leaves its results as they were.
''' </summary>
Public Class R22Sub
    Public Spad0, Spad1, T As Single
    Public eflag As Byte
    Public LCP407, VCP407, LCP410, VCP410 As Single

    ' The tables come from RPCalcXmlDataSet's Shared cache, so each file is read once.
    Private Shared Function Table(ByVal strFile As String) As DataTable
        Return RPCalcXmlDataSet.GetDataSet(strFile & ".xml", strFile & ".xsd").Tables(0)
    End Function

    ' The row index i with column strKey rising from row i to row i + 1 across sngKey, both rows
    ' holding strCol; -1 when there is none.
    Private Function FindRow(ByVal strFile As String, ByVal strKey As String, ByVal sngKey As Single, ByVal strCol As String) As Integer
        Dim rows As DataRowCollection = Table(strFile).Rows
        For i As Integer = 0 To rows.Count - 2
            If Not (IsDBNull(rows(i)(strKey)) Or IsDBNull(rows(i + 1)(strKey)) Or IsDBNull(rows(i)(strCol)) Or IsDBNull(rows(i + 1)(strCol))) Then
                If sngKey >= rows(i)(strKey) And sngKey <= rows(i + 1)(strKey) Then Return i
            End If
        Next
        Return -1
    End Function

    ' Interpolates column strCol at sngKey of column strKey into sngValue; False outside the table.
    Private Function Look(ByVal strFile As String, ByVal strKey As String, ByVal sngKey As Single, ByVal strCol As String, ByRef sngValue As Single) As Boolean
        Dim i As Integer = FindRow(strFile, strKey, sngKey, strCol)
        If i < 0 Then Return False
        Dim a As DataRow = Table(strFile).Rows(i)
        Dim b As DataRow = Table(strFile).Rows(i + 1)
        sngValue = a(strCol) + (b(strCol) - a(strCol)) * (sngKey - a(strKey)) / (b(strKey) - a(strKey))
        Return True
    End Function

    ' Liquid column strCol0 into Spad0 and vapour column strCol1 into Spad1 at TempF sngT (Nothing
    ' skips one).
    Private Sub GetPair(ByVal strFile As String, ByVal sngT As Single, ByVal strCol0 As String, ByVal strCol1 As String)
        Dim v0, v1 As Single
        eflag = 0
        If (strCol0 Is Nothing OrElse Look(strFile, "TempF", sngT, strCol0, v0)) And (strCol1 Is Nothing OrElse Look(strFile, "TempF", sngT, strCol1, v1)) Then
            If strCol0 IsNot Nothing Then Spad0 = v0
            If strCol1 IsNot Nothing Then Spad1 = v1
        Else
            eflag = 1
        End If
    End Sub

    ' The saturation temperature at pressure sngP of column strCol, kept in T.
    Private Function GetTemperature(ByVal strFile As String, ByVal sngP As Single, ByVal strCol As String) As Single
        Dim v As Single
        eflag = 0
        If Look(strFile, strCol, sngP, "TempF", v) Then T = v Else eflag = 1
        Return T
    End Function

    ' The TempF text of the row at or below sngT that R22Calc's viscosity lookups match.
    Private Function GetViscKey(ByVal strFile As String, ByVal sngT As Single, ByVal strCol As String) As String
        eflag = 0
        Dim i As Integer = FindRow(strFile, "TempF", sngT, strCol)
        If i < 0 Then
            eflag = 1
            Return ""
        End If
        Return CStr(Table(strFile).Rows(i)("TempF"))
    End Function

    ' Viscosities in cP. The liquid column stops at the last saturated row, so above it only the
    ' vapour value is set.
    Private Sub GetViscCP(ByVal strFile As String, ByVal sngT As Single, ByRef sngLiquid As Single, ByRef sngVapour As Single)
        Dim v As Single
        eflag = 0
        If Not Look(strFile, "TempF", sngT, "ViscosityV", v) Then
            eflag = 1
            Exit Sub
        End If
        sngVapour = v
        If Look(strFile, "TempF", sngT, "ViscosityL", v) Then sngLiquid = v
    End Sub

    Public Sub GETPSIA(ByVal T As Single)
        GetPair("PropR22A", T, "PressureAbs", Nothing)
    End Sub
    Public Sub GETVOL(ByVal T As Single)
        GetPair("PropR22A", T, "VolumeL", "VolumeV")
    End Sub
    Public Sub GETENTH(ByVal T As Single)
        GetPair("PropR22A", T, "EnthalpyL", "EnthalpyV")
    End Sub
    Public Sub GETENTRO(ByVal T As Single)
        GetPair("PropR22A", T, Nothing, "EntropyV")
    End Sub
    Public Sub GETPSIAA(ByVal T As Single)
        GetPair("Prop134A", T, "PressureAbs", Nothing)
    End Sub
    Public Sub GETVOLA(ByVal T As Single)
        GetPair("Prop134A", T, "VolumeL", "VolumeV")
    End Sub
    Public Sub GETENTHA(ByVal T As Single)
        GetPair("Prop134A", T, "EnthalpyL", "EnthalpyV")
    End Sub
    Public Sub GETENTROA(ByVal T As Single)
        GetPair("Prop134A", T, Nothing, "EntropyV")
    End Sub
    Public Sub GETLPSIAB(ByVal T As Single)
        GetPair("PropR407C", T, "PressureL", Nothing)
    End Sub
    Public Sub GETVPSIAB(ByVal T As Single)
        GetPair("PropR407C", T, "PressureV", Nothing)
    End Sub
    Public Sub GETVOLB(ByVal T As Single)
        GetPair("PropR407C", T, "VolumeL", "VolumeV")
    End Sub
    Public Sub GETENTHB(ByVal T As Single)
        GetPair("PropR407C", T, "EnthalpyL", "EnthalpyV")
    End Sub
    Public Sub GETENTROB(ByVal T As Single)
        GetPair("PropR407C", T, Nothing, "EntropyV")
    End Sub
    Public Sub GETVISCB(ByVal T As Single)
        GetViscCP("PropR407C", T, LCP407, VCP407)
    End Sub
    Public Sub GETLPSIAC(ByVal T As Single)
        GetPair("PropR410A", T, "PressureL", Nothing)
    End Sub
    Public Sub GETVPSIAC(ByVal T As Single)
        GetPair("PropR410A", T, "PressureV", Nothing)
    End Sub
    Public Sub GETVOLC(ByVal T As Single)
        GetPair("PropR410A", T, "VolumeL", "VolumeV")
    End Sub
    Public Sub GETENTHC(ByVal T As Single)
        GetPair("PropR410A", T, "EnthalpyL", "EnthalpyV")
    End Sub
    Public Sub GETENTROC(ByVal T As Single)
        GetPair("PropR410A", T, Nothing, "EntropyV")
    End Sub
    Public Sub GETVISCC(ByVal T As Single)
        GetViscCP("PropR410A", T, LCP410, VCP410)
    End Sub
    Public Function GETTEMP(ByVal P As Single) As Single
        Return GetTemperature("PropR22A", P, "PressureAbs")
    End Function
    Public Function GETTEMPA(ByVal P As Single) As Single
        Return GetTemperature("Prop134A", P, "PressureAbs")
    End Function
    Public Function GETLTEMPB(ByVal P As Single) As Single
        Return GetTemperature("PropR407C", P, "PressureL")
    End Function
    Public Function GETVTEMPB(ByVal P As Single) As Single
        Return GetTemperature("PropR407C", P, "PressureV")
    End Function
    Public Function GETLTEMPC(ByVal P As Single) As Single
        Return GetTemperature("PropR410A", P, "PressureL")
    End Function
    Public Function GETVTEMPC(ByVal P As Single) As Single
        Return GetTemperature("PropR410A", P, "PressureV")
    End Function
    Public Function GETVISC(ByVal T As Single) As String
        Return GetViscKey("ViscR22", T, "ViscosityV")
    End Function
    Public Function GETVISCA(ByVal T As Single) As String
        Return GetViscKey("Prop134A", T, "ViscosV")
    End Function
End Class
