' SKELETON (issue 4 replaces this)
Public Class AdditionalRefrigOil
    Inherits System.Windows.Forms.Form
    Public sngTSC As Single
End Class
