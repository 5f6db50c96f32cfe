' SKELETON (issue 6 replaces this)
Public Class SLDiagram
    Inherits System.Windows.Forms.Form
End Class
