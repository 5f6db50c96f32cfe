''' <summary>
''' The main window as Globals starts it: shown, its Load reading the books beside the program, and
''' its buttons clicked as the user clicks them.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own window,
    ''' started after the books were deleted.
    ''' </summary>
    Private ReadOnly window As Form1
    ''' <summary>
    ''' Timers made by OnModal, kept so Dispose can stop any that never found their window.
    ''' </summary>
    Private ReadOnly timers As New List(Of Timer)

    Public Sub New()
        ' Each test begins with no customers, jobs or contractor; File.Delete does nothing when
        ' the file is absent.
        For Each book As String In {"Customer.xml", "PipingJob.xml", "Contractor.xml"}
            File.Delete(book)
        Next
        ' A saved brand, so Load does not ask for one.
        If Not File.Exists(BrandForm.GetFileName()) Then
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
            File.WriteAllText(BrandForm.GetFileName(), "Luxaire" & Environment.NewLine)
        End If
        ' Show runs the window's Load before Start returns, so the books are already read.
        window = Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing each timer stops it, so a handler still waiting for a modal form cannot act
        ' during a later test.
        timers.ForEach(Sub(timer) timer.Dispose())
        window.Dispose()
    End Sub

    Private Shared Function Start() As Form1
        Dim main As New Form1()
        main.Show()
        Return main
    End Function

    Private Shared Function Box(ByVal main As Form, ByVal name As String) As Control
        ' Searches nested containers as well, because the fields sit inside tab pages; an unknown
        ' name throws from indexing the empty result.
        Return main.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub Click(ByVal main As Form, ByVal name As String)
        ' Runs the button's Click handler synchronously, so a modal window it opens blocks here
        ' until an OnModal action closes it.
        CType(Box(main, name), Button).PerformClick()
    End Sub

    Private Shared Sub ShowTab(ByVal main As Form, ByVal index As Integer)
        ' Changing SelectedIndex brings that tab to the front; these tests find customer fields on
        ' tab 1 and piping job fields on tab 2.
        CType(Box(main, "TabControl1"), TabControl).SelectedIndex = index
    End Sub

    ''' <summary>
    ''' Runs act on the next modal window of type T that opens (Form for a message box), from a
    ''' timer that ticks in that window's own message loop.
    ''' </summary>
    Private Sub OnModal(Of T As Form)(ByVal act As Action(Of T))
        ' A WinForms timer ticks on the UI thread, and a modal dialog's message loop still
        ' dispatches those ticks, so the action runs while the click that opened the dialog is
        ' still waiting.
        Dim timer As New Timer()
        timers.Add(timer)
        timer.Interval = 50
        AddHandler timer.Tick, Sub()
                                   ' ToArray takes a snapshot, because the action may close a form
                                   ' and change the collection during enumeration.
                                   For Each open As T In Application.OpenForms.OfType(Of T)().ToArray()
                                       ' Only modal forms count, so the main window is skipped
                                       ' when T is Form and a message box is expected.
                                       If open.Modal Then
                                           ' Disposing before acting makes the action run once;
                                           ' OnModal calls nested inside act register new timers
                                           ' for windows that open later.
                                           timer.Dispose()
                                           act(open)
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub FirstRunAsksForTheBrandAndLeavesTheWindowUsable()
        ' The brand file is removed to imitate a first run and written back in Finally so later
        ' windows are not asked.
        Dim saved As String = File.ReadAllText(BrandForm.GetFileName())
        File.Delete(BrandForm.GetFileName())
        Try
            Dim keptOpen As Boolean, written As Boolean
            OnModal(Of BrandForm)(Sub(choice)
                                      ' OK with no brand picked writes nothing and keeps asking.
                                      Click(choice, "mOkButton")
                                      ' Still visible after OK means the brand form stayed open.
                                      keptOpen = choice.Visible
                                      written = File.Exists(BrandForm.GetFileName())
                                      CType(Box(choice, "mBrandCombo"), ComboBox).SelectedItem = "Coleman"
                                      ' Picking an entry and pressing OK again lets the dialog
                                      ' close and Start return.
                                      Click(choice, "mOkButton")
                                  End Sub)
            Using first As Form1 = Start()
                Assert.True(keptOpen)
                Assert.False(written)
                ' The chosen brand sets the window title.
                Assert.Equal("Coleman Comfort Cooling Piping Program", first.Text)
                Assert.True(first.Enabled)
            End Using
        Finally
            File.WriteAllText(BrandForm.GetFileName(), saved)
        End Try
    End Sub

    <Fact>
    Public Sub SavedCustomerIsListedOnThePipingTabAfterRestart()
        ShowTab(window, 1)
        Click(window, "btnNew")
        Box(window, "txtCompanyName").Text = "Acme Cooling"
        Box(window, "txtLastName").Text = "Smith"
        Click(window, "btnSave")
        ' The first saved customer gets number 1.
        Assert.Equal("1", Box(window, "lblAddressNumber").Text)
        window.Close()

        ' The second window must find the customer in the saved book rather than in the first
        ' window's memory.
        Using again As Form1 = Start()
            ShowTab(again, 2)
            Dim names As ComboBox = CType(Box(again, "lstCustomerName"), ComboBox)
            ' The entry joins company and last name with a comma and space, and its value is the
            ' customer number.
            names.SelectedIndex = names.FindStringExact("Acme Cooling, Smith")
            Assert.Equal("1", names.SelectedValue)
        End Using
    End Sub

    <Fact>
    Public Sub PipingJobIsSavedUpdatedNavigatedAndDeleted()
        ShowTab(window, 2)
        Box(window, "txtJobName").Text = "Roof"
        ' Update stores Roof in the current job, so the book holds two jobs once Store is saved.
        Click(window, "btnUpdate")
        Click(window, "btnNew")
        ' New fills in the default condensing temperature and clears the name.
        Assert.Equal("115", Box(window, "txtCondensingTemp").Text)
        Assert.Equal("", Box(window, "txtJobName").Text)
        Box(window, "txtJobName").Text = "Store"
        Click(window, "btnSave")
        Assert.Equal("2", Box(window, "lblPipingJobCount").Text)
        Box(window, "txtJobName").Text = "Store east"
        Click(window, "btnUpdate")

        ' Next moves from Store east to Roof, and deleting Roof leaves Store east showing.
        Click(window, "btnNext")
        Assert.Equal("Roof", Box(window, "txtJobName").Text)
        Click(window, "btnDelete")
        Assert.Equal("Store east", Box(window, "txtJobName").Text)
        window.Close()

        Using again As Form1 = Start()
            ' Only the updated name survives in the file after the restart.
            Assert.Equal(1, again.PipingJobBook.Items.Count)
            Assert.Equal("Store east", again.PipingJobBook.Items(0).JobName)
        End Using
    End Sub

    <Fact>
    Public Sub ContractorIsSavedAndReadBack()
        Box(window, "txtCompanyNameContractor").Text = "Cold Air Inc"
        Box(window, "txtComapnyContactName").Text = "Pat Lee"
        ' The contractor comes back after restart both in its text box and in ContractorName.
        Click(window, "btnSaveContractor")
        window.Close()

        Using again As Form1 = Start()
            Assert.Equal("Cold Air Inc", Box(again, "txtCompanyNameContractor").Text)
            Assert.Equal("Pat Lee", again.ContractorName)
        End Using
    End Sub

    <Fact>
    Public Sub BlankOrNonNumericCapacityStopsTheCalculation()
        ShowTab(window, 2)
        Box(window, "txtCapcityTotalTons").Text = ""
        Click(window, "btnRefrigCalc")
        ' A blank capacity is replaced by ???? and its label turned red.
        Assert.Equal("????", Box(window, "txtCapcityTotalTons").Text)
        Assert.Equal(Drawing.Color.Red, Box(window, "lblCapacityTotalTons").ForeColor)

        Box(window, "txtCapcityTotalTons").Text = "ten"
        Dim caption As String = Nothing
        ' Non-numeric text brings up a message box captioned Warning; the action records the
        ' caption and closes the box so the click returns.
        OnModal(Of Form)(Sub(message)
                             caption = message.Text
                             message.Close()
                         End Sub)
        Click(window, "btnRefrigCalc")
        Assert.Equal("Warning", caption)
        ' sn2 stays 0 after the refused click, while the next test sees it become 5.
        Assert.Equal(0!, window.sn2)
    End Sub

    <Fact>
    Public Sub CalculateSavesTheJobAndReachesTheResultsForm()
        ShowTab(window, 2)
        Box(window, "txtJobName").Text = "Five ton"
        ' A K after the number is allowed.
        Box(window, "txtCapcityTotalTons").Text = "5K"
        Box(window, "txtCapcityMinimumTons").Text = "5"
        Box(window, "txtLiqLengthTotalFt").Text = "50"
        Box(window, "txtSucLengthTotalFt").Text = "50"
        ' A new default condensing temperature, not refreshed into the job.
        OnModal(Of Options)(Sub(options)
                                Box(options, "txtR22CondTempDegF").Text = "120"
                                Click(options, "btnOptionsClose")
                            End Sub)
        ' Options opens modally; the timer action types 120 and closes it.
        Click(window, "btnRefrigOptions")
        Dim results As Form = Nothing
        ' Yes to the save prompt; the warnings come first, then the results.
        OnModal(Of Form)(Sub(prompt)
                             ' Each nested OnModal starts only once the previous window is seen,
                             ' so the timers follow the order the windows appear: save prompt,
                             ' warnings, results.
                             OnModal(Of PipeCalcWarnings)(Sub(warnings)
                                                              OnModal(Of PipieSizeCalc)(Sub(shown)
                                                                                            results = shown
                                                                                            shown.Close()
                                                                                        End Sub)
                                                              warnings.Close()
                                                          End Sub)
                             For Each answer As Control In prompt.Controls
                                 ' The save prompt's Yes button is found by its text.
                                 If answer.Text.Contains("Yes") Then CType(answer, Button).PerformClick()
                             Next
                         End Sub)
        Click(window, "btnRefrigCalc")
        Assert.IsType(Of PipieSizeCalc)(results)
        ' 5K is read as 5, the trailing K dropped.
        Assert.Equal(5!, window.sn2)
        ' The saved job keeps the temperature it was calculated with.
        Assert.Equal("115", Box(window, "txtCondensingTemp").Text)
        Assert.Equal("Five ton", window.PipingJobBook.Items(0).JobName)
        ' The job was saved as number 1 under its name.
        Assert.Equal("1", window.PipingJobBook.Items(0).JobNumber)
    End Sub

    <Fact>
    Public Sub LabelClickShowsItsTipOnlyWhileTooltipsAreEnabled()
        ShowTab(window, 2)
        Dim label As Control = Box(window, "lblFactoryCharge")
        ' OnClick is protected, so it is invoked through reflection to raise the label's Click as
        ' a mouse click would.
        Dim onClick As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onClick.Invoke(label, New Object() {EventArgs.Empty})
        ' Single fails unless the click opened exactly one tip form.
        Dim tip As CustomToolTip.TT = Application.OpenForms.OfType(Of CustomToolTip.TT)().Single()
        Assert.True(tip.Visible)

        ' The second item of the second menu toggles tooltips; one click unchecks it.
        Dim enabled As MenuItem = window.Menu.MenuItems(1).MenuItems(1)
        enabled.PerformClick()
        onClick.Invoke(label, New Object() {EventArgs.Empty})
        Assert.False(enabled.Checked)
        ' With tooltips off, the same label click leaves the tip hidden.
        Assert.False(tip.Visible)
    End Sub

    <Fact>
    Public Sub DefaultsAreEditedInOptionsAndRefreshedIntoTheJob()
        ShowTab(window, 2)
        Dim shown As String = Nothing
        OnModal(Of Options)(Sub(options)
                                ' Records the default before it is edited, expected to be 115.
                                shown = Box(options, "txtR22CondTempDegF").Text
                                Box(options, "txtR22CondTempDegF").Text = "120"
                                Box(options, "txtHGBMult").Text = "1.5"
                                Click(options, "btnOptionsClose")
                            End Sub)
        Click(window, "btnRefrigOptions")
        ' The edited defaults reach the job only when this button is clicked; the calculate test
        ' shows that without it the job keeps 115.
        Click(window, "btnAddOptionsToCalc")
        Assert.Equal("115", shown)
        Assert.Equal("120", Box(window, "txtCondensingTemp").Text)
        ' The multiplier typed as 1.5 lands in sngHgbMult.
        Assert.Equal(1.5!, window.sngHgbMult)
    End Sub

End Class
