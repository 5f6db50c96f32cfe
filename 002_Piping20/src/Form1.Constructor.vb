' Builds the designer controls and then replaces the tooltip with a CustomToolTip, holds a brand
' colour and one R22Calc, R22Sub, Lline, Sline and Dline helper, and suggests the next customer or
' job number from the selected tab.
Partial Public Class Form1 : Inherits System.Windows.Forms.Form

    Private BrandColor As System.Drawing.Color = System.Drawing.Color.MidnightBlue
    Private R22Calc As New R22Calc()
    Private R22Sub As New R22Sub()
    Private Lline As New Lline()
    Private Sline As New Sline()
    Private Dline As New Dline()

    Public Function AddConuntPlusOne() As Integer

        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            If Me.AddressBook.Items.Count > 1 Then
                ' Reads the second-to-last item: with 5 entries it uses index 3 and returns that
                ' number plus one.
                Dim i As Integer = Me.AddressBook.Items.Count - 2
                Return Me.AddressBook.Items.Item(i).CustomerNumber + 1
            Else
                Return 1
            End If

        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            If Me.PipingJobBook.Items.Count > 1 Then
                Dim i As Integer = Me.PipingJobBook.Items.Count - 2
                Return Me.PipingJobBook.Items.Item(i).JobNumber + 1
            Else
                Return 1
            End If
        End If


    End Function


    Public Sub New()
        MyBase.New()

        ''
        ''This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent, which assigns ToolTip1 itself and would otherwise
        ' overwrite this one.
        Me.ToolTip1 = New CustomToolTip.CustomToolTip(Me)
        ''Add any initialization after the InitializeComponent() call


    End Sub

    ''Form overrides dispose to clean up the component list.
    Overloads Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on explicit disposal, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
