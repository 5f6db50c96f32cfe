''' <summary>
''' Drives the guideline questions form as a user would and checks what the help forms show or
''' print. View Topic blocks in a modal loop until the answer form closes, so a timer reads and
''' closes that form. Picking each diagram entry opens a form whose first menu item is clicked, and
''' then the test waits for four new PDF files.
''' </summary>
Public Class HelpTests

    ''' <summary>
    ''' Returns the first open form of type T, or Nothing when none is open, so the timer can poll
    ''' until the answer form exists.
    ''' </summary>
    Private Shared Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub ViewTopicShowsTheChosenTopicsQuestionAndAnswer()
        Dim questions As New GuidelineQuestions()
        questions.Show()
        Dim lst As ListBox = CType(questions.Controls("lstQuestion"), ListBox)
        Assert.Equal(5, lst.Items.Count)
        Assert.Equal("What is a pump down cycle?", lst.GetItemText(lst.Items(4)))
        lst.SelectedIndex = 2

        ' View Topic opens the answer with ShowDialog; a timer reads it inside that modal loop and closes it.
        Dim question As String = Nothing, answer As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim answers As GuidelineAnswers = OpenForm(Of GuidelineAnswers)()
                                   ' Ticks that fire before ShowDialog has opened the answer form
                                   ' wait for the next tick.
                                   If answers Is Nothing Then Return
                                   timer.Stop()
                                   question = answers.Controls("lblQuestion").Text
                                   answer = answers.Controls("txtAnswer").Text
                                   answers.Close()
                               End Sub
        timer.Start()
        CType(questions.Controls("btnViewTopic"), Button).PerformClick()
        questions.Close()

        Assert.Equal("When is a double suction riser needed?", question)
        Assert.StartsWith("When the system unloads so far", answer)
    End Sub

    ' Print needs the stand-in printer (CUPS with the cups-pdf queue as default), which writes each page to ~/PDF.
    <Fact>
    Public Sub EachDiagramOfTheListOpensAndPrintsAPage()
        Dim pdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim pdfsBefore As Integer = Directory.CreateDirectory(pdfFolder).GetFiles("*.pdf").Length
        Dim questions As New GuidelineQuestions()
        questions.Show()
        Dim cmb As ComboBox = CType(questions.Controls("cmbDiagrams"), ComboBox)
        Dim opened As New List(Of Form)
        For i As Integer = 0 To 3
            cmb.SelectedIndex = i
            ' Choosing an entry opens its diagram form, which is taken to be the last one in
            ' Application.OpenForms.
            Dim diagram As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            opened.Add(diagram)
            ' A form has either a MainMenu or a MenuStrip; clicking the first item of whichever it
            ' has must print one page, as the count at the end checks.
            If diagram.Menu IsNot Nothing Then diagram.Menu.MenuItems(0).PerformClick() Else diagram.MainMenuStrip.Items(0).PerformClick()
        Next
        Assert.IsType(Of PDDiagram)(opened(0))
        Assert.IsType(Of SLDiagram)(opened(1))
        Assert.IsType(Of HotGasBypassDiagram)(opened(2))
        Assert.IsType(Of DRDiagram)(opened(3))
        For Each f As Form In opened
            f.Close()
        Next
        questions.Close()

        Dim waited As Integer = 0
        ' Printing finishes outside this process, so the folder is polled every 250 ms for up to
        ' 30 s until four files have been added.
        Do While waited < 30000 AndAlso Directory.GetFiles(pdfFolder, "*.pdf").Length < pdfsBefore + 4
            Threading.Thread.Sleep(250)
            waited += 250
        Loop
        Assert.Equal(pdfsBefore + 4, Directory.GetFiles(pdfFolder, "*.pdf").Length)
    End Sub

End Class
