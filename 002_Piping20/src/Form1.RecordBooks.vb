Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 1-based position of the shown record in the selected tab's book. Setting it shows that
    ''' record, so a record added by btnNew is shown blank.
    ''' </summary>
    Public Property CurrentAddressIndex() As Integer
        Get
            Return _currentAddressIndex
        End Get
        Set(ByVal value As Integer)
            ' The field is set before UpdateCurrentAddress runs because that method reads
            ' CurrentAddressIndex back. No range check is made here, so the value must lie between
            ' 1 and the selected book's item count.
            _currentAddressIndex = value
            UpdateCurrentAddress()
        End Set
    End Property

    ''' <summary>
    ''' Shows the record at CurrentAddressIndex on the selected tab. The contractor book keeps one
    ''' record, which also fills the contractor values passed to the calculation.
    ''' </summary>
    Public Sub UpdateCurrentAddress()
        ' On any tab other than these three, nothing is shown and the index is only stored.
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            ' The index is 1-based, so CurrentAddressIndex 1 reads item 0.
            Dim customer As Address = Me.AddressBook.Items.Item(Me.CurrentAddressIndex - 1)
            ShowRecord(customer, tabCustomer, "")
            ' A customer that has never been stored has no number yet, because StoreCurrentAddress
            ' assigns it on the first save.
            lblAddressNumber.Text = customer.CustomerNumber
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            Dim job As PipingJob = Me.PipingJobBook.Items.Item(Me.CurrentAddressIndex - 1)
            ' The lists go first: their change handlers rewrite the temperature and minimum boxes.
            lstRefrig.SelectedIndex = Convert.ToInt32(job.RefrigerantType)
            lstCompressorType.SelectedIndex = Convert.ToInt32(job.CompressorType)
            ' With no customer number, SelectedValue is left alone, so the customer picked for the
            ' previous job stays selected.
            If Not job.CustomerNumber Is Nothing Then
                lstCustomerName.SelectedValue = job.CustomerNumber
            End If
            ' StoreCurrentAddress writes Boolean.ToString, which gives "True" or "False". A
            ' Nothing value compares unequal and leaves the box unchecked.
            chkHeatPump.Checked = (job.HeatPump = "True")
            chkUnderground.Checked = (job.UnderGroundPipie = "True")
            ' A field whose value is Nothing sets its box's Text to Nothing, which a text box
            ' shows as empty. A never-saved job therefore blanks its temperature boxes, and the
            ' next line refills them.
            ShowRecord(job, tabPiping, "")
            ' A job never saved takes the default temperatures: their boxes are read-only.
            If job.CondensingTemp Is Nothing Then lstRefrig_SelectedIndexChanged(Me, EventArgs.Empty)
            lblPipingJobCount.Text = job.JobNumber
            ' The hot-gas-bypass values have no text boxes named after their fields, so they
            ' travel through form fields instead. Convert.ToSingle returns 0 for a Nothing string
            ' but throws on text that is not a number.
            HgbLinTotFt = Convert.ToSingle(job.HgbLengthTotalFt)
            HgbLinElb90LongDeg = Convert.ToSingle(job.HgbElbow90Long)
            HgbLinElb90ShortDeg = Convert.ToSingle(job.HgbElbow90Short)
            HgbLinElb45Deg = Convert.ToSingle(job.HgbElbow45)
            HgbLinValveChkEa = Convert.ToSingle(job.HgbValveCheck)
            HgbLinValveSolGlobEa = Convert.ToSingle(job.HgbValveSolenoid)
            HgbLinNetVertRiserFt = Convert.ToSingle(job.HgbVertRiserFt)
            HgbLinPsiLoss = Convert.ToSingle(job.HgbPsiLoss)
            HgbOthertxt = job.HgbOtherDescription
        ElseIf TabControl1.SelectedTab.Name = "tabContractor" Then
            ' The contractor book is only ever read at item 0. Form1_Load adds a blank contractor
            ' when the book is empty, so this item exists.
            Dim contractor As Contractor = Me.ContractorBook.Items.Item(0)
            ' With the suffix, a field named City is matched to a box named txtCityContractor.
            ShowRecord(contractor, tabContractor, "Contractor")
            ' The contact name box does not follow the naming pattern, so it is filled by hand
            ' here and read back by hand in StoreCurrentAddress.
            txtComapnyContactName.Text = contractor.ContractorName
            ContractorCompanyName = contractor.CompanyName
            ContractorName = contractor.ContractorName
            Address1 = contractor.Address1
            Address2 = contractor.Address2
            City = contractor.City
            StateCountry = contractor.StateCountry
            PostalCode = contractor.PostalCode
            PhoneNumber = contractor.PhoneNumber
            FaxNumber = contractor.FaxNumber
            EmailAddress = contractor.EmailAddress
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected tab into its current record, numbers a record that has no number yet,
    ''' writes the books and shows the record again.
    ''' </summary>
    Private Sub StoreCurrentAddress()
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            Dim customer As Address = Me.AddressBook.Items.Item(Me.CurrentAddressIndex - 1)
            ' A number is assigned only once. Later updates keep the stored number even if the
            ' records around it change.
            If customer.CustomerNumber Is Nothing Then
                ' AddConuntPlusOne reads the item before the last one on the same selected tab. If
                ' the unnumbered record is the last of four and the third holds 3, the new record
                ' gets 4.
                customer.CustomerNumber = AddConuntPlusOne().ToString
            End If
            StoreRecord(customer, tabCustomer, "")
        ElseIf TabControl1.SelectedTab.Name = "tabPiping" Then
            Dim job As PipingJob = Me.PipingJobBook.Items.Item(Me.CurrentAddressIndex - 1)
            If job.JobNumber Is Nothing Then
                job.JobNumber = AddConuntPlusOne().ToString
            End If
            ' StoreRecord runs first, and the lines after it then overwrite the fields that have
            ' no matching text box.
            StoreRecord(job, tabPiping, "")
            ' Convert.ToString turns a Nothing SelectedValue into an empty string, so a job saved
            ' with no customer stores "" rather than Nothing.
            job.CustomerNumber = Convert.ToString(lstCustomerName.SelectedValue)
            job.RefrigerantType = lstRefrig.SelectedIndex.ToString
            job.CompressorType = lstCompressorType.SelectedIndex.ToString
            job.HeatPump = chkHeatPump.Checked.ToString
            job.UnderGroundPipie = chkUnderground.Checked.ToString
            ' ToString and Convert.ToSingle in UpdateCurrentAddress both use the current culture,
            ' so the number format round-trips on the same machine.
            job.HgbLengthTotalFt = HgbLinTotFt.ToString
            job.HgbElbow90Long = HgbLinElb90LongDeg.ToString
            job.HgbElbow90Short = HgbLinElb90ShortDeg.ToString
            job.HgbElbow45 = HgbLinElb45Deg.ToString
            job.HgbValveCheck = HgbLinValveChkEa.ToString
            job.HgbValveSolenoid = HgbLinValveSolGlobEa.ToString
            job.HgbVertRiserFt = HgbLinNetVertRiserFt.ToString
            job.HgbPsiLoss = HgbLinPsiLoss.ToString
            job.HgbOtherDescription = HgbOthertxt
        ElseIf TabControl1.SelectedTab.Name = "tabContractor" Then
            Dim contractor As Contractor = Me.ContractorBook.Items.Item(0)
            StoreRecord(contractor, tabContractor, "Contractor")
            ' StoreRecord has already run, so this hand-mapped box has the last word on
            ' ContractorName.
            contractor.ContractorName = txtComapnyContactName.Text
        End If
        ' Each store writes all three books, not just the one that changed. An exception thrown
        ' while saving propagates to the button handler.
        SaveChanges()
        ' Showing the record again puts the newly assigned number in the label and shows the text
        ' exactly as stored.
        UpdateCurrentAddress()
    End Sub

    ''' <summary>
    ''' Each String field of a record has a text box named "txt" + field name + suffix on its tab;
    ''' fields with no such box are left to the callers.
    ''' </summary>
    Private Sub ShowRecord(ByVal record As Object, ByVal page As Control, ByVal suffix As String)
        ' GetFields returns only public fields, so record data kept in properties or private
        ' fields is never shown or stored by this pair of methods.
        For Each field As System.Reflection.FieldInfo In record.GetType().GetFields()
            Dim boxes() As Control = page.Controls.Find("txt" & field.Name & suffix, True)
            ' Only the first control found is used. For example, the field JobName on tabPiping
            ' with an empty suffix fills txtJobName.
            If boxes.Length > 0 Then boxes(0).Text = field.GetValue(record)
        Next
    End Sub

    ''' <summary>
    ''' This mirrors ShowRecord in the other direction. A field matched to a box receives the box's
    ''' Text as a String, so FieldInfo.SetValue throws if that field cannot hold a String.
    ''' </summary>
    Private Sub StoreRecord(ByVal record As Object, ByVal page As Control, ByVal suffix As String)
        For Each field As System.Reflection.FieldInfo In record.GetType().GetFields()
            Dim boxes() As Control = page.Controls.Find("txt" & field.Name & suffix, True)
            If boxes.Length > 0 Then field.SetValue(record, boxes(0).Text)
        Next
    End Sub

    Private Function BookFileName(ByVal name As String) As String
        ' The path follows the process working directory at the moment of the call, so loading and
        ' saving hit the same files only while that directory is unchanged.
        Return System.Environment.CurrentDirectory & "\" & name
    End Function

    ''' <summary>
    ''' Writes the three books beside the data files; Customer.xml is also what the customer list
    ''' and the calculation's customer look-up read.
    ''' </summary>
    Public Sub SaveChanges()
        ' The books are written in this order. If one save throws, the books after it are not
        ' written.
        Me.ContractorBook.Save(BookFileName("Contractor.xml"))
        Me.AddressBook.Save(BookFileName("Customer.xml"))
        Me.PipingJobBook.Save(BookFileName("PipingJob.xml"))
    End Sub

    ''' <summary>
    ''' Saves (new job) or updates the piping job, as the record button on show says, and marks it
    ''' saved so Calculate does not ask again.
    ''' </summary>
    Public Sub save_job()
        ' btnSave shows while a new record is being entered and btnUpdate shows while an existing
        ' record is being browsed, so the visible button decides between saving and updating.
        If btnSave.Visible = True Then
            btnSave_Click(Me, EventArgs.Empty)
        ElseIf btnUpdate.Visible = True Then
            btnUpdate_Click(Me, EventArgs.Empty)
        End If
        ' The flag is set after the store, because storing shows the record again and any box text
        ' that changes clears the flag through PipingInput_Changed. If neither button shows,
        ' nothing is stored but the flag is still set.
        intSaveUpdate = 1
    End Sub

    Private Sub RefreshCustomerList()
        ' A customer file that is missing or holds no filled-in customer gives no table to list.
        Try
            ' This binding is done after SaveChanges in the button handlers so that it reads the
            ' freshly written customer file.
            bindXmlLstcustomerName()
        Catch ex As Exception
            ' Clearing the data source keeps a stale customer list from staying on screen.
            lstCustomerName.DataSource = Nothing
        End Try
    End Sub

    Private Sub ShowBrand()
        ' The brand chosen in BrandForm names the program in the title bar.
        Me.Text = BrandForm.GetBrand() & " Comfort Cooling Piping Program"
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three books are loaded before anything is shown, because UpdateCurrentAddress
        ' indexes into them directly.
        Me.ContractorBook = SerializableData.Load(BookFileName("Contractor.xml"), GetType(ContractorBook))
        Me.AddressBook = SerializableData.Load(BookFileName("Customer.xml"), GetType(AddressBook))
        Me.PipingJobBook = SerializableData.Load(BookFileName("PipingJob.xml"), GetType(PipingJobBook))
        ' As in DeleteAddress, an empty book gets a blank entry so each tab has a record to show.
        If Me.ContractorBook.Items.Count = 0 Then Me.ContractorBook.AddContractor()
        If Me.AddressBook.Items.Count = 0 Then Me.AddressBook.AddAddress()
        If Me.PipingJobBook.Items.Count = 0 Then Me.PipingJobBook.AddPipingJob()
        ' The customer list is bound before the first job is shown, so the job's CustomerNumber
        ' has values to match when it is put into SelectedValue.
        RefreshCustomerList()

        ' Only the R22 defaults are seeded here. They must exist before the first record is shown,
        ' since a never-saved job runs the refrigerant handler from UpdateCurrentAddress.
        Cond22 = "115"
        SubCl22 = "10"
        Suct22 = "45"
        SH22 = "15"
        ShowBrand()

        ' These tooltips go to the CustomToolTip instance that the constructor put in ToolTip1
        ' after InitializeComponent.
        ToolTip1.SetToolTip(lblCapacityMinTons, My.Resources.tooltip_CapacityMinTons)
        ToolTip1.SetToolTip(lblCapacityTotalTons, My.Resources.tooltip_CapacityTotalTons)
        ToolTip1.SetToolTip(lblCoilAdder, My.Resources.tooltip_CoilAdder)
        ToolTip1.SetToolTip(lblCompressorType, My.Resources.tooltip_CompressorType)
        ToolTip1.SetToolTip(lblCondensingTemp, My.Resources.tooltip_CondensingTemp)
        ToolTip1.SetToolTip(lblCustomerName, My.Resources.tooltip_CustomerName)
        ToolTip1.SetToolTip(lblDischargeLine, My.Resources.tooltip_DischargeLine)
        ToolTip1.SetToolTip(lblElbowLong, My.Resources.tooltip_ElbowLong)
        ToolTip1.SetToolTip(lblElbowShort, My.Resources.tooltip_ElbowShort)
        ToolTip1.SetToolTip(lblFactoryCharge, My.Resources.tooltip_FactoryCharge)
        ToolTip1.SetToolTip(chkHeatPump, My.Resources.tooltip_HeatPump)
        ToolTip1.SetToolTip(chkHotGasBypass, My.Resources.tooltip_HotGasBypass)
        ToolTip1.SetToolTip(lblIncludedLineLength, My.Resources.tooltip_IncludedLineLength)
        ToolTip1.SetToolTip(lblJobName, My.Resources.tooltip_JobName)
        ToolTip1.SetToolTip(lblLengthTotalFeet, My.Resources.tooltip_LengthTotalFeet)
        ToolTip1.SetToolTip(lblLiqElbowLong, My.Resources.tooltip_LiqElbowLong)
        ToolTip1.SetToolTip(lblLiqElbowShort, My.Resources.tooltip_LiqElbowShort)
        ToolTip1.SetToolTip(lblLiqLength, My.Resources.tooltip_LiqLength)
        ToolTip1.SetToolTip(lblLiqNetVerticalLift, My.Resources.tooltip_LiqNetVerticalLift)
        ToolTip1.SetToolTip(lblLiqOtherDescription, My.Resources.tooltip_LiqOtherDescription)
        ToolTip1.SetToolTip(lblLiqPsiLoss, My.Resources.tooltip_LiqPSILoss)
        ToolTip1.SetToolTip(lblLiquidLine, My.Resources.tooltip_LiquidLine)
        ToolTip1.SetToolTip(lblLiquidSubcooling, My.Resources.tooltip_LiquidSubCooling)
        ToolTip1.SetToolTip(lblLiqValveCheck, My.Resources.tooltip_LiqValveCheck)
        ToolTip1.SetToolTip(lblLiqValveSolenoid, My.Resources.tooltip_LiqValveSolenoid)
        ToolTip1.SetToolTip(lblNetVerticalLift, My.Resources.tooltip_NetVerticalLift)
        ToolTip1.SetToolTip(lblOtherDescription, My.Resources.tooltip_OtherDescription)
        ToolTip1.SetToolTip(lblPipingLayout, My.Resources.tooltip_PipingLayout)
        ToolTip1.SetToolTip(lblPsiLoss, My.Resources.tooltip_PSILoss)
        ToolTip1.SetToolTip(lblrefrig, My.Resources.tooltip_Refrig)
        ToolTip1.SetToolTip(lblSaturatedSuctionTemp, My.Resources.tooltip_SaturatedSuctionTemp)
        ToolTip1.SetToolTip(lblSuctionLine, My.Resources.tooltip_SuctionLine)
        ToolTip1.SetToolTip(lblSuctionSuperheat, My.Resources.tooltip_SuctionSuperHeat)
        ToolTip1.SetToolTip(chkUnderground, My.Resources.tooltip_Underground)
        ToolTip1.SetToolTip(lblValveCheck, My.Resources.tooltip_ValveCheck)
        ToolTip1.SetToolTip(lblValveSolenoid, My.Resources.tooltip_ValveSolenoid)

        ' Set last, after the books, the list and the defaults are ready, so the first record of
        ' the tab selected at start is shown.
        Me.CurrentAddressIndex = 1
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' The record buttons serve the Customer and Piping tabs, so they move to the one selected;
        ' each handler then acts on that tab's book, from its first record.
        If TabControl1.SelectedTab.Name = "tabCustomer" Or TabControl1.SelectedTab.Name = "tabPiping" Then
            ' One shared set of buttons is moved onto the selected tab page by changing each
            ' button's Parent.
            For Each recordButton As Button In New Button() {btnPrevious, btnNext, btnNew, btnDelete, btnUpdate, btnSave, btnCancel}
                recordButton.Parent = TabControl1.SelectedTab
            Next
            ' Previous is hidden because the index goes back to record 1. Next is shown whatever
            ' the book's count is.
            Me.btnPrevious.Visible = False
            Me.btnNext.Visible = True
        End If
        ' This also runs for the contractor tab, where UpdateCurrentAddress ignores the index and
        ' shows item 0. Edits left on the previous tab are not stored.
        Me.CurrentAddressIndex = 1
    End Sub

    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        ' The tabs are owner drawn: each caption in white on the brand colour.
        Dim caption As New StringFormat
        caption.Alignment = StringAlignment.Center
        caption.LineAlignment = StringAlignment.Center
        ' The whole tab rectangle is filled before the caption is drawn, so each tab's background
        ' is the brand colour.
        e.Graphics.FillRectangle(New SolidBrush(BrandColor), e.Bounds)
        ' e.Index picks the caption of the tab being drawn, and the StringFormat centres it both
        ' ways within e.Bounds.
        e.Graphics.DrawString(TabControl1.TabPages(e.Index).Text, e.Font, Brushes.White, e.Bounds, caption)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The customer list is refreshed only after a customer save, so a new or renamed customer
        ' appears in the piping tab's list.
        StoreCurrentAddress()
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            RefreshCustomerList()
        End If
        ' Back from a new record to the browse buttons, as Cancel leaves them.
        Me.btnCancel.Visible = False
        Me.btnSave.Visible = False
        Me.btnUpdate.Visible = True
        Me.btnPrevious.Visible = True
        Me.btnNext.Visible = True
        Me.btnDelete.Visible = True
        Me.btnNew.Visible = True
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        StoreCurrentAddress()
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            RefreshCustomerList()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The customer list is rebound after a delete so that the deleted customer no longer
        ' appears on the piping tab.
        DeleteAddress(Me.CurrentAddressIndex)
        If TabControl1.SelectedTab.Name = "tabCustomer" Then
            RefreshCustomerList()
        End If
    End Sub

    Private Sub btnSaveContractor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveContractor.Click
        ' StoreCurrentAddress branches on the selected tab, so this stores the contractor only
        ' while the contractor tab is selected.
        StoreCurrentAddress()
    End Sub

    Private Sub menuFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuCreateJob.Click, menuDeleteJob.Click, menuSave.Click, menuUpdate.Click, menuNextJob.Click, menuPreviousJob.Click
        ' The File items stand in their twin buttons' order and click them, so each acts only
        ' while its button shows.
        Dim twins() As Button = {btnNew, btnDelete, btnSave, btnUpdate, btnNext, btnPrevious}
        ' MenuItem.Index is the item's position in its parent menu, so the File items must sit at
        ' positions 0 to 5 in the array's order. For example, the item at position 2 clicks
        ' btnSave.
        twins(CType(sender, MenuItem).Index).PerformClick()
    End Sub

    Private Sub mnuMainExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainExit.Click
        Me.Close()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click, mnuGuideLines.Click
        ' Each click opens a new modeless window, so several can be open at the same time.
        Dim help As New GuidelineQuestions
        help.Show()
    End Sub

    Private Sub btnRefrigOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefrigOptions.Click, menuAppParameters.Click
        ' Options shows the current defaults; its Close stores them back.
        Dim defaults As New Options
        defaults.Info = Me
        defaults.txtR22CondTempDegF.Text = Cond22
        defaults.txtR22LiqSubcoolingDegF.Text = SubCl22
        defaults.txtR22SaturatedSuctionTempDegF.Text = Suct22
        defaults.txtR22SuctionSuperheatDegF.Text = SH22
        defaults.txtR134aCondTempDegF.Text = Cond134
        defaults.txtR134aLiqSubcoolingDegF.Text = SubCl134
        defaults.txtR134aSaturatedSuctionTempDegF.Text = Suct134
        defaults.txtR134aSuctionSuperheatDegF.Text = SH134
        ' The bypass multiplier is held as a number and is turned into text for the dialog's box.
        defaults.txtHGBMult.Text = sngHgbMult.ToString
        ' ShowDialog is modal, so any values the dialog writes back are in place before this
        ' handler returns.
        defaults.ShowDialog()
    End Sub

    Private Sub btnAddOptionsToCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddOptionsToCalc.Click
        ' Refresh copies the defaults into the temperature boxes, as a refrigerant change does.
        lstRefrig_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub mnuChangeBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeBrand.Click
        Dim choice As New BrandForm
        ' The title is rebuilt after the modal dialog closes, whether or not the brand was
        ' changed.
        choice.ShowDialog()
        ShowBrand()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' The About box shows the title bar text, which includes the brand.
        MessageBox.Show(Me.Text)
    End Sub

    Private Sub mnuTooltipsEnabled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTooltipsEnabled.Click
        ' The menu check is toggled by hand, and setting Active to False suppresses every tooltip
        ' on ToolTip1.
        mnuTooltipsEnabled.Checked = Not mnuTooltipsEnabled.Checked
        ToolTip1.Active = mnuTooltipsEnabled.Checked
    End Sub

    Private Sub lblFactoryCharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFactoryCharge.Click
        ToolTip1.Show(lblFactoryCharge)
    End Sub

    Private Sub lblNetVerticalLift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNetVerticalLift.Click
        ToolTip1.Show(lblNetVerticalLift)
    End Sub

    Private Sub txtCapcityMinimumTons_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapcityMinimumTons.Leave
        Dim CapTon As String
        ' Replace is case-sensitive here, so only an upper-case K is removed. For example, "5K"
        ' becomes "5" and passes, while "5k" fails IsNumeric and shows the warning.
        CapTon = Replace(txtCapcityMinimumTons.Text, "K", "")
        If CapTon = "" Then
            ' The "????" placeholder is not numeric, so leaving the box again without a number
            ' reaches the warning branch below.
            txtCapcityMinimumTons.Text = "????"
            txtCapcityMinimumTons.Focus()
            Me.lblCapacityMinTons.ForeColor = Color.Red
        ElseIf IsNumeric(CapTon) Then
            ' White clears the red mark left by an earlier bad entry.
            Me.lblCapacityMinTons.ForeColor = Color.White
        Else
            MessageBox.Show("You must enter a number in the Capacity - Minimum Tons textbox.", "Warning")
            txtCapcityMinimumTons.Focus()
            Me.lblCapacityMinTons.ForeColor = Color.Red
        End If
    End Sub

    ' A liquid box is copied into its suction twin while that shows; a suction (or discharge) box
    ' left blank is filled back from the liquid one.
    Private Sub txtLiqValveCheck_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqValveCheck.Leave
        If txtSucValveCheck.Visible Then txtSucValveCheck.Text = txtLiqValveCheck.Text
    End Sub

    Private Sub txtSucValveCheck_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucValveCheck.Leave
        If txtSucValveCheck.Text = "" Then txtSucValveCheck.Text = txtLiqValveCheck.Text
    End Sub

    Private Sub txtLiqValveSolenoid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqValveSolenoid.Leave
        If txtSucValveSolenoid.Visible Then txtSucValveSolenoid.Text = txtLiqValveSolenoid.Text
    End Sub

    Private Sub txtSucValveSolenoid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucValveSolenoid.Leave
        If txtSucValveSolenoid.Text = "" Then txtSucValveSolenoid.Text = txtLiqValveSolenoid.Text
    End Sub

    Private Sub txtLiqNetVertLift_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLiqNetVertLift.Leave
        ' For example, a liquid net lift of 20 is copied as a suction riser of 20 whenever the
        ' suction box is showing.
        If txtSucVertRiserFt.Visible Then txtSucVertRiserFt.Text = txtLiqNetVertLift.Text
    End Sub

    Private Sub txtSucVertRiserFt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSucVertRiserFt.Leave
        If txtSucVertRiserFt.Text = "" Then txtSucVertRiserFt.Text = txtLiqNetVertLift.Text
    End Sub

    Private Sub txtDisVertRiserFt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDisVertRiserFt.Leave
        ' The discharge riser takes only the liquid lift value, and only when it is left blank. It
        ' is never overwritten once filled.
        If txtDisVertRiserFt.Text = "" Then txtDisVertRiserFt.Text = txtLiqNetVertLift.Text
    End Sub

    ''' <summary>
    ''' TextChanged also fires when UpdateCurrentAddress fills a box with different text, so merely
    ''' showing another job clears the saved flag as well.
    ''' </summary>
    Private Sub PipingInput_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCapcityMinimumTons.TextChanged, txtCapcityTotalTons.TextChanged, txtCoilAddedOz.TextChanged, txtCondensingTemp.TextChanged, _
            txtDisElbow90Long.TextChanged, txtDisElbow90Short.TextChanged, txtDisLengthTotalFt.TextChanged, txtDisOtherDescription.TextChanged, txtDisPsiLoss.TextChanged, _
            txtDisValveCheck.TextChanged, txtDisValveSolenoid.TextChanged, txtDisVertRiserFt.TextChanged, txtFactoryChargeIbs.TextChanged, txtFactoryChargeOz.TextChanged, _
            txtIncludedLineLengthFt.TextChanged, txtJobName.TextChanged, txtLiqElbow45.TextChanged, txtLiqElbow90Long.TextChanged, txtLiqElbow90Short.TextChanged, _
            txtLiqLengthTotalFt.TextChanged, txtLiqNetVertLift.TextChanged, txtLiqOtherDescription.TextChanged, txtLiqPsiLoss.TextChanged, txtLiqValveCheck.TextChanged, _
            txtLiqValveSolenoid.TextChanged, txtLiquidSubcooling.TextChanged, txtSaturatedSuctionTemp.TextChanged, txtSucElbow90Long.TextChanged, txtSucElbow90Short.TextChanged, _
            txtSucLengthTotalFt.TextChanged, txtSucOtherDescription.TextChanged, txtSucPsiLoss.TextChanged, txtSucValveSolenoid.TextChanged, txtSucVertRiserFt.TextChanged, _
            txtSuctionSuperheat.TextChanged, lstCustomerName.SelectedIndexChanged
        ' A changed input clears the saved flag, so the next calculation asks again whether to save
        ' the job.
        intSaveUpdate = 0
    End Sub

End Class
