Imports System.Data.OleDb

Partial Public Class PipieSizeCalc
    Inherits System.Windows.Forms.Form



    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


        'initial values for added oil added for load
        additional_oil = 0.0#
        factory_oil_charge = 0.0#

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. On the finalizer path,
        ' disposing is False and those objects may already be finalized.
        If disposing Then
            ' components stays Nothing when the designer added no component that needs it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the form's own handle and
        ' controls are always released.
        MyBase.Dispose(disposing)
    End Sub


#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Field initializers run right after MyBase.New and before InitializeComponent, so every
    ''' calculator object already exists when the constructor body runs. Each instance of this form
    ''' gets its own set.
    ''' </summary>
    Public R22Calc As New R22Calc
    Public R22Sub As New R22Sub
    Public Lline As New Lline()
    Public Sline As New Sline()
    Public Dline As New Dline()
    Public HgbLline As New HgbLline()
    Public HgbSline As New HgbSline()
    Public HgbDline As New HgbDline()
    Public RpFunc As New RpFunc()
    ''' <summary>
    ''' The Form1 that asked for the calculation; it sets this before PassLineValues.
    ''' </summary>
    Public Info As Form1
    Public DataLookUp As New RPCalcXmlDataSet()

End Class
