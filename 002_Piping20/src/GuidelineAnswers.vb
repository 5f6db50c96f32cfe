Public Class GuidelineAnswers
    Inherits System.Windows.Forms.Form

    'Dataset for reading the Questions and Answers from XML file
    Dim guidelinesDS As New DataSet

    ''' <summary>
    ''' Zero-based position of the topic in the Topic table, taken from the list's selected index
    ''' rather than its QuestionNumber.
    ''' </summary>
    Public QuestionIndex As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub GuidelineAnswers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bindXmlTxtAnswer()
    End Sub
    Private Sub bindXmlTxtAnswer()

        Dim xmlFileName, xsdFileName As String

        ' Intializing the Xml and Schema File.
        Dim appDirectory As String = Environment.CurrentDirectory
        guidelinesDS = New DataSet
        Dim bookTable As DataTable
        Dim selectedRows() As DataRow
        Dim filter As Object

        ' Both files are looked up in the current working directory, which need not be the program
        ' folder.
        xmlFileName = appDirectory + "\RefrigPipingGuidelines.xml"
        xsdFileName = appDirectory + "\RefrigPipingGuidelines.xsd"

        ' The schema is read before the data so that ReadXml fills the columns it defines.
        '// Read the XML Schema
        guidelinesDS.ReadXmlSchema(xsdFileName)
        '// Reading the Xml File
        guidelinesDS.ReadXml(xmlFileName)

        '// Get the Table object
        bookTable = guidelinesDS.Tables("Topic")

        '// Call select method
        selectedRows = bookTable.Select(filter)

        Dim mthRow As DataRow
        ' The position must be below the row count.
        mthRow = selectedRows(QuestionIndex)

        txtAnswer.Text = ""
        lblQuestion.Text = ""

        ' Column 2 holds the answer and column 1 the question, by the Topic table's column order.
        txtAnswer.Text = mthRow.Item(2)
        txtAnswer.SelectionStart = 0
        txtAnswer.SelectionLength = 0

        lblQuestion.Text = mthRow.Item(1)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


End Class
