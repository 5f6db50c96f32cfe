Partial Public Class HotGasBypassInput

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

Public Info As New Form1     'reference to form1 component values
''' <summary>
''' Callers set these fields before the form is first shown. Load copies them into the boxes once,
''' so later changes do not appear.
''' </summary>
Public sngHgbLngthTotFt As Single    'local variables for HGB component amounts
Public sngHgbElbow90DegLong As Single
Public sngHgbElbow90DegShort As Single
Public sngHgbElbow45Deg As Single
Public sngHgbValveCheck As Single
Public sngHgbValveSolenoid As Single
Public sngHgbVertRiserFt As Single
Public sngHgbPsiLoss As Single
Public strHgbOtherDesc As String

Private Sub HotGasBypassInput_Load(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles MyBase.Load

    txtHgbLengthTotalFt.Text = sngHgbLngthTotFt.ToString 'load components onto form
    txtHgbElbow90Long.Text = sngHgbElbow90DegLong.ToString
    txtHgbElbow90Short.Text = sngHgbElbow90DegShort.ToString
    ' The 45 degree box is hidden but still filled here and read back on close, so its count
    ' passes through unchanged.
    txtHgbElbow45.Text = sngHgbElbow45Deg.ToString
    txtHgbValveCheck.Text = sngHgbValveCheck.ToString
    txtHgbValveSolenoid.Text = sngHgbValveSolenoid.ToString
    txtHgbVertRiserFt.Text = sngHgbVertRiserFt.ToString
    txtHgbPsiLoss.Text = sngHgbPsiLoss.ToString
    txtHgbOtherDescription.Text = strHgbOtherDesc

End Sub

Private Sub btnClose_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles btnClose.Click

    ' Each box must hold a number in the current culture's format. An empty or non-numeric box
    ' shows a message and keeps the form open, with no Form1 value assigned.
    For Each box As TextBox In New TextBox() {txtHgbLengthTotalFt, txtHgbElbow90Long, txtHgbElbow90Short, txtHgbElbow45, txtHgbValveCheck, txtHgbValveSolenoid, txtHgbVertRiserFt, txtHgbPsiLoss}
        If Not IsNumeric(box.Text) Then
            MessageBox.Show("You must enter a number in each hot gas bypass textbox.", "Warning")
            Exit Sub
        End If
    Next
    Form1.HgbLinTotFt = Convert.ToSingle(txtHgbLengthTotalFt.Text) 'assign input data from form for export to FORM1
    Form1.HgbLinElb90LongDeg = Convert.ToSingle(txtHgbElbow90Long.Text)
    Form1.HgbLinElb90ShortDeg = Convert.ToSingle(txtHgbElbow90Short.Text)
    Form1.HgbLinElb45Deg = Convert.ToSingle(txtHgbElbow45.Text)
    Form1.HgbLinValveChkEa = Convert.ToSingle(txtHgbValveCheck.Text)
    Form1.HgbLinValveSolGlobEa = Convert.ToSingle(txtHgbValveSolenoid.Text)
    Form1.HgbLinNetVertRiserFt = Convert.ToSingle(txtHgbVertRiserFt.Text)
    Form1.HgbLinPsiLoss = Convert.ToSingle(txtHgbPsiLoss.Text)
    Form1.HgbOthertxt = txtHgbOtherDescription.Text

    Me.Close()
End Sub

End Class
