Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' SKELETON (issue 5 replaces these)
    Public Property CurrentAddressIndex() As Integer
        Get
            Return _currentAddressIndex
        End Get
        Set(ByVal value As Integer)
            _currentAddressIndex = value
        End Set
    End Property
    Public Sub UpdateCurrentAddress()
    End Sub
    Public Sub SaveChanges()
    End Sub
    Public Sub save_job()
    End Sub
End Class
