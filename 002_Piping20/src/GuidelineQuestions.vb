' Lists guideline questions from an XML file and its schema, both read from the current directory,
' and opens an answer window for the chosen question. bindXmlLstQuestions runs when the form
' loads. It reads the schema first, then the data, into a new DataSet and binds the list box to
' its Topic table. QuestionNumberValue gives the selected list position, or -1 when nothing is
' selected. The double-click and View Topic handlers pass that position to a GuidelineAnswers
' window, show it modally and dispose of it once it closes. A combo box opens diagram forms
' without blocking this one.
Imports System.Xml
Imports System.IO

Public Class GuidelineQuestions
    Inherits System.Windows.Forms.Form

    Dim guidelinesDS As DataSet
    Dim xmlFileName, xsdFileName As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub GuidelineQuestions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bindXmlLstQuestions()
    End Sub

    Private Sub bindXmlLstQuestions()
        ' Intializing the Xml and Schema File.

        Dim appDirectory As String = Environment.CurrentDirectory
        guidelinesDS = New DataSet
        Dim bookTable As DataTable
        xmlFileName = appDirectory + "\RefrigPipingGuidelines.xml"
        xsdFileName = appDirectory + "\RefrigPipingGuidelines.xsd"

        ' Both files are opened with FileMode.Open, so a missing file throws here before anything
        ' is read.
        Dim fsXml As New FileStream(xmlFileName, FileMode.Open)
        Dim fsXSD As New FileStream(xsdFileName, FileMode.Open)
        Dim xrXSD As New XmlTextReader(fsXSD)
        ' With no resolver, the reader does not fetch external references such as DTDs or external
        ' entities named in the file.
        xrXSD.XmlResolver = Nothing

        '// Read the XML Schema
        guidelinesDS.ReadXmlSchema(xrXSD)
        xrXSD.Close()
        fsXSD.Close()

        Dim xmlReader As XmlTextReader = New XmlTextReader(fsXml)
        xmlReader.XmlResolver = Nothing
        '// Reading the Xml File
        guidelinesDS.ReadXml(xmlReader)
        xmlReader.Close()
        fsXml.Close()

        '// Get the Table object
        bookTable = guidelinesDS.Tables("Topic")

        'Clear the list before binding
        lstQuestion.Items.Clear()
        ' The list shows the Question column and keeps QuestionNumber as its value, but
        ' QuestionNumberValue uses the list position, not this value.
        lstQuestion.DataSource = bookTable
        lstQuestion.DisplayMember = "Question"
        lstQuestion.ValueMember = "QuestionNumber"
    End Sub
    Public Function QuestionNumberValue() As Integer

        QuestionNumberValue = -1
        If lstQuestion.SelectedIndex <> -1 Then
            ' For example, choosing the third question gives 2, which the answer window uses as a
            ' row position.
            QuestionNumberValue = lstQuestion.SelectedIndex
        End If

    End Function

    Private Sub lstQuestion_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstQuestion.DoubleClick
        Cursor.Current = Cursors.WaitCursor
        Dim guidelineAnswer As New GuidelineAnswers
        guidelineAnswer.QuestionIndex = QuestionNumberValue()
        Cursor.Current = Cursors.Default
        guidelineAnswer.ShowDialog()
        guidelineAnswer.Dispose()
    End Sub
    Private Sub btnViewTopic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewTopic.Click
        If QuestionNumberValue() = -1 Then
            MessageBox.Show("Please make a selection before clicking the View Topic button.", "View Topic")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        Dim guidelineAnswer As New GuidelineAnswers
        guidelineAnswer.QuestionIndex = QuestionNumberValue()
        Cursor.Current = Cursors.Default
        guidelineAnswer.ShowDialog()
        guidelineAnswer.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub cmbDiagrams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDiagrams.SelectedIndexChanged

        ' Indexes 0 to 3 each open a new, modeless diagram window. Any other index, including -1
        ' when the selection is cleared, opens nothing.
        If cmbDiagrams.SelectedIndex = 0 Then
            Dim PDDiagramfrm As New PDDiagram
            PDDiagramfrm.Show()
        ElseIf cmbDiagrams.SelectedIndex = 1 Then
            Dim SLDiagramfrm As New SLDiagram
            SLDiagramfrm.Show()
        ElseIf cmbDiagrams.SelectedIndex = 2 Then
            Dim HGBDiagramfrm As New HotGasBypassDiagram
            HGBDiagramfrm.Show()
        ElseIf cmbDiagrams.SelectedIndex = 3 Then
            Dim DRDiagramfrm As New DRDiagram
            DRDiagramfrm.Show()
        End If

    End Sub
End Class
