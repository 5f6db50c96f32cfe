' SKELETON: issue 3 replaces this with the real property routines.
Public Class R22Sub
    Public Spad0, Spad1, T As Single
    Public eflag As Byte
    Public LCP407, VCP407, LCP410, VCP410 As Single

    Public Sub GETPSIA(ByVal T As Single)
    End Sub
    Public Sub GETVOL(ByVal T As Single)
    End Sub
    Public Sub GETENTH(ByVal T As Single)
    End Sub
    Public Sub GETENTRO(ByVal T As Single)
    End Sub
    Public Sub GETPSIAA(ByVal T As Single)
    End Sub
    Public Sub GETVOLA(ByVal T As Single)
    End Sub
    Public Sub GETENTHA(ByVal T As Single)
    End Sub
    Public Sub GETENTROA(ByVal T As Single)
    End Sub
    Public Sub GETLPSIAB(ByVal T As Single)
    End Sub
    Public Sub GETVPSIAB(ByVal T As Single)
    End Sub
    Public Sub GETVOLB(ByVal T As Single)
    End Sub
    Public Sub GETENTHB(ByVal T As Single)
    End Sub
    Public Sub GETENTROB(ByVal T As Single)
    End Sub
    Public Sub GETVISCB(ByVal T As Single)
    End Sub
    Public Sub GETLPSIAC(ByVal T As Single)
    End Sub
    Public Sub GETVPSIAC(ByVal T As Single)
    End Sub
    Public Sub GETVOLC(ByVal T As Single)
    End Sub
    Public Sub GETENTHC(ByVal T As Single)
    End Sub
    Public Sub GETENTROC(ByVal T As Single)
    End Sub
    Public Sub GETVISCC(ByVal T As Single)
    End Sub
    Public Function GETTEMP(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETTEMPA(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETLTEMPB(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETVTEMPB(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETLTEMPC(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETVTEMPC(ByVal P As Single) As Single
        Return 0
    End Function
    Public Function GETVISC(ByVal T As Single) As String
        Return ""
    End Function
    Public Function GETVISCA(ByVal T As Single) As String
        Return ""
    End Function
End Class
