Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tabContractor = New System.Windows.Forms.TabPage
        Me.txtPhoneNumberContractor = New System.Windows.Forms.TextBox
        Me.lblFaxNumberContractor = New System.Windows.Forms.Label
        Me.txtFaxNumberContractor = New System.Windows.Forms.TextBox
        Me.btnSaveContractor = New System.Windows.Forms.Button
        Me.txtEmailAddressContractor = New System.Windows.Forms.TextBox
        Me.txtPostalCodeContractor = New System.Windows.Forms.TextBox
        Me.txtStateCountryContractor = New System.Windows.Forms.TextBox
        Me.txtCityContractor = New System.Windows.Forms.TextBox
        Me.txtAddress2Contractor = New System.Windows.Forms.TextBox
        Me.txtAddress1Contractor = New System.Windows.Forms.TextBox
        Me.lblPostalCodeContractor = New System.Windows.Forms.Label
        Me.lblEmailAddressContractor = New System.Windows.Forms.Label
        Me.lblPhoneNumberContractor = New System.Windows.Forms.Label
        Me.lblStateCountryContractor = New System.Windows.Forms.Label
        Me.lblCityContractor = New System.Windows.Forms.Label
        Me.lblAddress2Contractor = New System.Windows.Forms.Label
        Me.lblAddress1Contractor = New System.Windows.Forms.Label
        Me.lblCompanyContactNameContractor = New System.Windows.Forms.Label
        Me.txtComapnyContactName = New System.Windows.Forms.TextBox
        Me.lblCompanyNameContractor = New System.Windows.Forms.Label
        Me.txtCompanyNameContractor = New System.Windows.Forms.TextBox
        Me.tabCustomer = New System.Windows.Forms.TabPage
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.lblCustomerNumber = New System.Windows.Forms.Label
        Me.btnNewRec = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.lblAddressNumber = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lnkSendEmail = New System.Windows.Forms.LinkLabel
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.txtFaxNumber = New System.Windows.Forms.TextBox
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox
        Me.txtPostalCode = New System.Windows.Forms.TextBox
        Me.txtStateCountry = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.lblFaxNumber = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblPostalCode = New System.Windows.Forms.Label
        Me.lblEmailAddress = New System.Windows.Forms.Label
        Me.lblPhoneNumber = New System.Windows.Forms.Label
        Me.lblStateCountry = New System.Windows.Forms.Label
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblAddress2 = New System.Windows.Forms.Label
        Me.lblAddress1 = New System.Windows.Forms.Label
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.LblCompanyName = New System.Windows.Forms.Label
        Me.tabPiping = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblLiqOtherDescription = New System.Windows.Forms.Label
        Me.txtLiqOtherDescription = New System.Windows.Forms.TextBox
        Me.txtLiqPsiLoss = New System.Windows.Forms.TextBox
        Me.txtLiqNetVertLift = New System.Windows.Forms.TextBox
        Me.txtLiqValveSolenoid = New System.Windows.Forms.TextBox
        Me.txtLiqValveCheck = New System.Windows.Forms.TextBox
        Me.txtLiqElbow90Short = New System.Windows.Forms.TextBox
        Me.txtLiqElbow90Long = New System.Windows.Forms.TextBox
        Me.txtLiqLengthTotalFt = New System.Windows.Forms.TextBox
        Me.lblLiqPsiLoss = New System.Windows.Forms.Label
        Me.lblLiqNetVerticalLift = New System.Windows.Forms.Label
        Me.lblLiqValveSolenoid = New System.Windows.Forms.Label
        Me.lblLiqValveCheck = New System.Windows.Forms.Label
        Me.lblLiqElbowShort = New System.Windows.Forms.Label
        Me.lblLiqElbowLong = New System.Windows.Forms.Label
        Me.lblLiqLength = New System.Windows.Forms.Label
        Me.lblLiquidLine = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblOtherDescription = New System.Windows.Forms.Label
        Me.txtDisPsiLoss = New System.Windows.Forms.TextBox
        Me.txtDisOtherDescription = New System.Windows.Forms.TextBox
        Me.txtDisVertRiserFt = New System.Windows.Forms.TextBox
        Me.txtDisValveSolenoid = New System.Windows.Forms.TextBox
        Me.txtDisValveCheck = New System.Windows.Forms.TextBox
        Me.txtDisElbow90Short = New System.Windows.Forms.TextBox
        Me.txtDisElbow90Long = New System.Windows.Forms.TextBox
        Me.txtDisLengthTotalFt = New System.Windows.Forms.TextBox
        Me.lblDischargeLine = New System.Windows.Forms.Label
        Me.lblLengthTotalFeet = New System.Windows.Forms.Label
        Me.txtSucOtherDescription = New System.Windows.Forms.TextBox
        Me.txtSucPsiLoss = New System.Windows.Forms.TextBox
        Me.txtSucVertRiserFt = New System.Windows.Forms.TextBox
        Me.txtSucValveSolenoid = New System.Windows.Forms.TextBox
        Me.txtSucValveCheck = New System.Windows.Forms.TextBox
        Me.txtSucElbow90Short = New System.Windows.Forms.TextBox
        Me.txtSucElbow90Long = New System.Windows.Forms.TextBox
        Me.txtSucLengthTotalFt = New System.Windows.Forms.TextBox
        Me.lblPsiLoss = New System.Windows.Forms.Label
        Me.lblNetVerticalLift = New System.Windows.Forms.Label
        Me.lblValveSolenoid = New System.Windows.Forms.Label
        Me.lblValveCheck = New System.Windows.Forms.Label
        Me.lblElbowShort = New System.Windows.Forms.Label
        Me.lblElbowLong = New System.Windows.Forms.Label
        Me.lblSuctionLine = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnRefrigOptions = New System.Windows.Forms.Button
        Me.btnAddOptionsToCalc = New System.Windows.Forms.Button
        Me.txtSuctionSuperheat = New System.Windows.Forms.TextBox
        Me.txtSaturatedSuctionTemp = New System.Windows.Forms.TextBox
        Me.txtLiquidSubcooling = New System.Windows.Forms.TextBox
        Me.txtCondensingTemp = New System.Windows.Forms.TextBox
        Me.lblSuctionSuperheat = New System.Windows.Forms.Label
        Me.lblSaturatedSuctionTemp = New System.Windows.Forms.Label
        Me.lblLiquidSubcooling = New System.Windows.Forms.Label
        Me.lblCondensingTemp = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFactoryChargeOz = New System.Windows.Forms.TextBox
        Me.txtCoilAddedOz = New System.Windows.Forms.TextBox
        Me.txtIncludedLineLengthFt = New System.Windows.Forms.TextBox
        Me.txtFactoryChargeIbs = New System.Windows.Forms.TextBox
        Me.lblIncludedLineLength = New System.Windows.Forms.Label
        Me.lblFactoryCharge = New System.Windows.Forms.Label
        Me.lblCoilAdder = New System.Windows.Forms.Label
        Me.chkUnderground = New System.Windows.Forms.CheckBox
        Me.chkDischargeLine = New System.Windows.Forms.CheckBox
        Me.chkSuctionLine = New System.Windows.Forms.CheckBox
        Me.txtDisElbow45 = New System.Windows.Forms.TextBox
        Me.chkHotGasBypass = New System.Windows.Forms.CheckBox
        Me.lblCompressorType = New System.Windows.Forms.Label
        Me.lstCompressorType = New System.Windows.Forms.ComboBox
        Me.lblPipingLayout = New System.Windows.Forms.Label
        Me.lblPipingJobCount = New System.Windows.Forms.Label
        Me.btnRefrigCalc = New System.Windows.Forms.Button
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.txtSucElbow45 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblLiqOtherDescription2 = New System.Windows.Forms.Label
        Me.txtLiqElbow45 = New System.Windows.Forms.TextBox
        Me.txtCapcityMinimumTons = New System.Windows.Forms.TextBox
        Me.lblLiqElbow45 = New System.Windows.Forms.Label
        Me.lblCapacityMinTons = New System.Windows.Forms.Label
        Me.lblCapacityTotalTons = New System.Windows.Forms.Label
        Me.chkHeatPump = New System.Windows.Forms.CheckBox
        Me.txtCapcityTotalTons = New System.Windows.Forms.TextBox
        Me.lstRefrig = New System.Windows.Forms.ComboBox
        Me.lblrefrig = New System.Windows.Forms.Label
        Me.lblJobName = New System.Windows.Forms.Label
        Me.txtJobName = New System.Windows.Forms.TextBox
        Me.lstCustomerName = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.mnuHotgasBypassDiagram = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.menuCreateJob = New System.Windows.Forms.MenuItem
        Me.menuDeleteJob = New System.Windows.Forms.MenuItem
        Me.menuSave = New System.Windows.Forms.MenuItem
        Me.menuUpdate = New System.Windows.Forms.MenuItem
        Me.menuNextJob = New System.Windows.Forms.MenuItem
        Me.menuPreviousJob = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuMainExit = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuChangeBrand = New System.Windows.Forms.MenuItem
        Me.mnuTooltipsEnabled = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.menuAppParameters = New System.Windows.Forms.MenuItem
        Me.mnuGuideLines = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tabContractor.SuspendLayout()
        Me.tabCustomer.SuspendLayout()
        Me.tabPiping.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabContractor)
        Me.TabControl1.Controls.Add(Me.tabCustomer)
        Me.TabControl1.Controls.Add(Me.tabPiping)
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(752, 744)
        Me.TabControl1.TabIndex = 17
        '
        'tabContractor
        '
        Me.tabContractor.BackColor = System.Drawing.Color.MidnightBlue
        Me.tabContractor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabContractor.Controls.Add(Me.txtPhoneNumberContractor)
        Me.tabContractor.Controls.Add(Me.lblFaxNumberContractor)
        Me.tabContractor.Controls.Add(Me.txtFaxNumberContractor)
        Me.tabContractor.Controls.Add(Me.btnSaveContractor)
        Me.tabContractor.Controls.Add(Me.txtEmailAddressContractor)
        Me.tabContractor.Controls.Add(Me.txtPostalCodeContractor)
        Me.tabContractor.Controls.Add(Me.txtStateCountryContractor)
        Me.tabContractor.Controls.Add(Me.txtCityContractor)
        Me.tabContractor.Controls.Add(Me.txtAddress2Contractor)
        Me.tabContractor.Controls.Add(Me.txtAddress1Contractor)
        Me.tabContractor.Controls.Add(Me.lblPostalCodeContractor)
        Me.tabContractor.Controls.Add(Me.lblEmailAddressContractor)
        Me.tabContractor.Controls.Add(Me.lblPhoneNumberContractor)
        Me.tabContractor.Controls.Add(Me.lblStateCountryContractor)
        Me.tabContractor.Controls.Add(Me.lblCityContractor)
        Me.tabContractor.Controls.Add(Me.lblAddress2Contractor)
        Me.tabContractor.Controls.Add(Me.lblAddress1Contractor)
        Me.tabContractor.Controls.Add(Me.lblCompanyContactNameContractor)
        Me.tabContractor.Controls.Add(Me.txtComapnyContactName)
        Me.tabContractor.Controls.Add(Me.lblCompanyNameContractor)
        Me.tabContractor.Controls.Add(Me.txtCompanyNameContractor)
        Me.tabContractor.ForeColor = System.Drawing.Color.Snow
        Me.tabContractor.Location = New System.Drawing.Point(4, 22)
        Me.tabContractor.Name = "tabContractor"
        Me.tabContractor.Size = New System.Drawing.Size(744, 718)
        Me.tabContractor.TabIndex = 0
        Me.tabContractor.Text = "Contractor"
        Me.tabContractor.ToolTipText = "Contractos Company Information"
        '
        'txtPhoneNumberContractor
        '
        Me.txtPhoneNumberContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPhoneNumberContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNumberContractor.Location = New System.Drawing.Point(267, 307)
        Me.txtPhoneNumberContractor.Name = "txtPhoneNumberContractor"
        Me.txtPhoneNumberContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtPhoneNumberContractor.TabIndex = 7
        '
        'lblFaxNumberContractor
        '
        Me.lblFaxNumberContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaxNumberContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblFaxNumberContractor.Location = New System.Drawing.Point(67, 347)
        Me.lblFaxNumberContractor.Name = "lblFaxNumberContractor"
        Me.lblFaxNumberContractor.Size = New System.Drawing.Size(160, 23)
        Me.lblFaxNumberContractor.TabIndex = 158
        Me.lblFaxNumberContractor.Text = "Fax Number:"
        '
        'txtFaxNumberContractor
        '
        Me.txtFaxNumberContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFaxNumberContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxNumberContractor.Location = New System.Drawing.Point(267, 347)
        Me.txtFaxNumberContractor.Name = "txtFaxNumberContractor"
        Me.txtFaxNumberContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtFaxNumberContractor.TabIndex = 8
        '
        'btnSaveContractor
        '
        Me.btnSaveContractor.BackColor = System.Drawing.SystemColors.Control
        Me.btnSaveContractor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveContractor.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveContractor.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSaveContractor.Location = New System.Drawing.Point(355, 483)
        Me.btnSaveContractor.Name = "btnSaveContractor"
        Me.btnSaveContractor.Size = New System.Drawing.Size(80, 23)
        Me.btnSaveContractor.TabIndex = 10
        Me.btnSaveContractor.Text = "&Save"
        Me.btnSaveContractor.UseVisualStyleBackColor = False
        '
        'txtEmailAddressContractor
        '
        Me.txtEmailAddressContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailAddressContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddressContractor.Location = New System.Drawing.Point(267, 387)
        Me.txtEmailAddressContractor.Name = "txtEmailAddressContractor"
        Me.txtEmailAddressContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtEmailAddressContractor.TabIndex = 9
        '
        'txtPostalCodeContractor
        '
        Me.txtPostalCodeContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPostalCodeContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalCodeContractor.Location = New System.Drawing.Point(264, 267)
        Me.txtPostalCodeContractor.Name = "txtPostalCodeContractor"
        Me.txtPostalCodeContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtPostalCodeContractor.TabIndex = 6
        '
        'txtStateCountryContractor
        '
        Me.txtStateCountryContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStateCountryContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCountryContractor.Location = New System.Drawing.Point(264, 227)
        Me.txtStateCountryContractor.Name = "txtStateCountryContractor"
        Me.txtStateCountryContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtStateCountryContractor.TabIndex = 5
        '
        'txtCityContractor
        '
        Me.txtCityContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCityContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCityContractor.Location = New System.Drawing.Point(264, 187)
        Me.txtCityContractor.Name = "txtCityContractor"
        Me.txtCityContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtCityContractor.TabIndex = 4
        '
        'txtAddress2Contractor
        '
        Me.txtAddress2Contractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddress2Contractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2Contractor.Location = New System.Drawing.Point(264, 147)
        Me.txtAddress2Contractor.Name = "txtAddress2Contractor"
        Me.txtAddress2Contractor.Size = New System.Drawing.Size(272, 22)
        Me.txtAddress2Contractor.TabIndex = 3
        '
        'txtAddress1Contractor
        '
        Me.txtAddress1Contractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddress1Contractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1Contractor.Location = New System.Drawing.Point(264, 107)
        Me.txtAddress1Contractor.Name = "txtAddress1Contractor"
        Me.txtAddress1Contractor.Size = New System.Drawing.Size(272, 22)
        Me.txtAddress1Contractor.TabIndex = 2
        '
        'lblPostalCodeContractor
        '
        Me.lblPostalCodeContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPostalCodeContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPostalCodeContractor.Location = New System.Drawing.Point(67, 267)
        Me.lblPostalCodeContractor.Name = "lblPostalCodeContractor"
        Me.lblPostalCodeContractor.Size = New System.Drawing.Size(128, 23)
        Me.lblPostalCodeContractor.TabIndex = 156
        Me.lblPostalCodeContractor.Text = "Postal Code:"
        '
        'lblEmailAddressContractor
        '
        Me.lblEmailAddressContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailAddressContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblEmailAddressContractor.Location = New System.Drawing.Point(67, 387)
        Me.lblEmailAddressContractor.Name = "lblEmailAddressContractor"
        Me.lblEmailAddressContractor.Size = New System.Drawing.Size(152, 23)
        Me.lblEmailAddressContractor.TabIndex = 159
        Me.lblEmailAddressContractor.Text = "E-mail Address:"
        '
        'lblPhoneNumberContractor
        '
        Me.lblPhoneNumberContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneNumberContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPhoneNumberContractor.Location = New System.Drawing.Point(67, 307)
        Me.lblPhoneNumberContractor.Name = "lblPhoneNumberContractor"
        Me.lblPhoneNumberContractor.Size = New System.Drawing.Size(160, 23)
        Me.lblPhoneNumberContractor.TabIndex = 157
        Me.lblPhoneNumberContractor.Text = "Phone Number:"
        '
        'lblStateCountryContractor
        '
        Me.lblStateCountryContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateCountryContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblStateCountryContractor.Location = New System.Drawing.Point(67, 232)
        Me.lblStateCountryContractor.Name = "lblStateCountryContractor"
        Me.lblStateCountryContractor.Size = New System.Drawing.Size(160, 23)
        Me.lblStateCountryContractor.TabIndex = 155
        Me.lblStateCountryContractor.Text = "State / Country:"
        '
        'lblCityContractor
        '
        Me.lblCityContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCityContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblCityContractor.Location = New System.Drawing.Point(67, 187)
        Me.lblCityContractor.Name = "lblCityContractor"
        Me.lblCityContractor.Size = New System.Drawing.Size(100, 23)
        Me.lblCityContractor.TabIndex = 154
        Me.lblCityContractor.Text = "City:"
        '
        'lblAddress2Contractor
        '
        Me.lblAddress2Contractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress2Contractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddress2Contractor.Location = New System.Drawing.Point(67, 147)
        Me.lblAddress2Contractor.Name = "lblAddress2Contractor"
        Me.lblAddress2Contractor.Size = New System.Drawing.Size(104, 23)
        Me.lblAddress2Contractor.TabIndex = 153
        Me.lblAddress2Contractor.Text = "Address 2:"
        '
        'lblAddress1Contractor
        '
        Me.lblAddress1Contractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress1Contractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddress1Contractor.Location = New System.Drawing.Point(67, 107)
        Me.lblAddress1Contractor.Name = "lblAddress1Contractor"
        Me.lblAddress1Contractor.Size = New System.Drawing.Size(104, 23)
        Me.lblAddress1Contractor.TabIndex = 152
        Me.lblAddress1Contractor.Text = "Address 1:"
        '
        'lblCompanyContactNameContractor
        '
        Me.lblCompanyContactNameContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyContactNameContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblCompanyContactNameContractor.Location = New System.Drawing.Point(67, 67)
        Me.lblCompanyContactNameContractor.Name = "lblCompanyContactNameContractor"
        Me.lblCompanyContactNameContractor.Size = New System.Drawing.Size(144, 23)
        Me.lblCompanyContactNameContractor.TabIndex = 151
        Me.lblCompanyContactNameContractor.Text = "Contact Name:"
        '
        'txtComapnyContactName
        '
        Me.txtComapnyContactName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtComapnyContactName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComapnyContactName.Location = New System.Drawing.Point(264, 67)
        Me.txtComapnyContactName.Name = "txtComapnyContactName"
        Me.txtComapnyContactName.Size = New System.Drawing.Size(272, 22)
        Me.txtComapnyContactName.TabIndex = 1
        '
        'lblCompanyNameContractor
        '
        Me.lblCompanyNameContractor.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyNameContractor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblCompanyNameContractor.Location = New System.Drawing.Point(67, 27)
        Me.lblCompanyNameContractor.Name = "lblCompanyNameContractor"
        Me.lblCompanyNameContractor.Size = New System.Drawing.Size(168, 23)
        Me.lblCompanyNameContractor.TabIndex = 150
        Me.lblCompanyNameContractor.Text = "Company Name:"
        '
        'txtCompanyNameContractor
        '
        Me.txtCompanyNameContractor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCompanyNameContractor.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyNameContractor.Location = New System.Drawing.Point(264, 27)
        Me.txtCompanyNameContractor.Name = "txtCompanyNameContractor"
        Me.txtCompanyNameContractor.Size = New System.Drawing.Size(272, 22)
        Me.txtCompanyNameContractor.TabIndex = 0
        Me.txtCompanyNameContractor.Text = "Not Applicable"
        '
        'tabCustomer
        '
        Me.tabCustomer.BackColor = System.Drawing.Color.MidnightBlue
        Me.tabCustomer.Controls.Add(Me.btnCancel)
        Me.tabCustomer.Controls.Add(Me.btnUpdate)
        Me.tabCustomer.Controls.Add(Me.lblCustomerNumber)
        Me.tabCustomer.Controls.Add(Me.btnNewRec)
        Me.tabCustomer.Controls.Add(Me.btnDelete)
        Me.tabCustomer.Controls.Add(Me.btnNew)
        Me.tabCustomer.Controls.Add(Me.btnNext)
        Me.tabCustomer.Controls.Add(Me.btnPrevious)
        Me.tabCustomer.Controls.Add(Me.lblAddressNumber)
        Me.tabCustomer.Controls.Add(Me.lblCustomer)
        Me.tabCustomer.Controls.Add(Me.lnkSendEmail)
        Me.tabCustomer.Controls.Add(Me.txtLastName)
        Me.tabCustomer.Controls.Add(Me.txtFaxNumber)
        Me.tabCustomer.Controls.Add(Me.txtEmailAddress)
        Me.tabCustomer.Controls.Add(Me.txtPhoneNumber)
        Me.tabCustomer.Controls.Add(Me.txtPostalCode)
        Me.tabCustomer.Controls.Add(Me.txtStateCountry)
        Me.tabCustomer.Controls.Add(Me.txtCity)
        Me.tabCustomer.Controls.Add(Me.txtAddress2)
        Me.tabCustomer.Controls.Add(Me.txtAddress1)
        Me.tabCustomer.Controls.Add(Me.txtFirstName)
        Me.tabCustomer.Controls.Add(Me.txtCompanyName)
        Me.tabCustomer.Controls.Add(Me.lblLastName)
        Me.tabCustomer.Controls.Add(Me.lblFaxNumber)
        Me.tabCustomer.Controls.Add(Me.btnSave)
        Me.tabCustomer.Controls.Add(Me.lblPostalCode)
        Me.tabCustomer.Controls.Add(Me.lblEmailAddress)
        Me.tabCustomer.Controls.Add(Me.lblPhoneNumber)
        Me.tabCustomer.Controls.Add(Me.lblStateCountry)
        Me.tabCustomer.Controls.Add(Me.lblCity)
        Me.tabCustomer.Controls.Add(Me.lblAddress2)
        Me.tabCustomer.Controls.Add(Me.lblAddress1)
        Me.tabCustomer.Controls.Add(Me.lblFirstName)
        Me.tabCustomer.Controls.Add(Me.LblCompanyName)
        Me.tabCustomer.Location = New System.Drawing.Point(4, 22)
        Me.tabCustomer.Name = "tabCustomer"
        Me.tabCustomer.Size = New System.Drawing.Size(744, 718)
        Me.tabCustomer.TabIndex = 1
        Me.tabCustomer.Text = "Customer"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCancel.Location = New System.Drawing.Point(472, 622)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 37)
        Me.btnCancel.TabIndex = 26
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdate.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnUpdate.Location = New System.Drawing.Point(376, 622)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(80, 37)
        Me.btnUpdate.TabIndex = 25
        Me.btnUpdate.Text = "&Update this Job"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'lblCustomerNumber
        '
        Me.lblCustomerNumber.Location = New System.Drawing.Point(536, 376)
        Me.lblCustomerNumber.Name = "lblCustomerNumber"
        Me.lblCustomerNumber.Size = New System.Drawing.Size(100, 23)
        Me.lblCustomerNumber.TabIndex = 173
        Me.lblCustomerNumber.Visible = False
        '
        'btnNewRec
        '
        Me.btnNewRec.BackColor = System.Drawing.SystemColors.Control
        Me.btnNewRec.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNewRec.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewRec.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnNewRec.Location = New System.Drawing.Point(569, 622)
        Me.btnNewRec.Name = "btnNewRec"
        Me.btnNewRec.Size = New System.Drawing.Size(80, 37)
        Me.btnNewRec.TabIndex = 27
        Me.btnNewRec.Text = "New &Record"
        Me.btnNewRec.UseVisualStyleBackColor = False
        Me.btnNewRec.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDelete.Location = New System.Drawing.Point(472, 622)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 37)
        Me.btnDelete.TabIndex = 84
        Me.btnDelete.Text = "&Delete this Job"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNew.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnNew.Location = New System.Drawing.Point(278, 622)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(80, 37)
        Me.btnNew.TabIndex = 24
        Me.btnNew.Text = "Create Ne&w Job"
        Me.btnNew.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNext.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnNext.Location = New System.Drawing.Point(175, 622)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 37)
        Me.btnNext.TabIndex = 23
        Me.btnNext.Text = "&Next Job"
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrevious.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnPrevious.Location = New System.Drawing.Point(79, 622)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(80, 37)
        Me.btnPrevious.TabIndex = 22
        Me.btnPrevious.Text = "&Previous Job"
        Me.btnPrevious.UseVisualStyleBackColor = False
        Me.btnPrevious.Visible = False
        '
        'lblAddressNumber
        '
        Me.lblAddressNumber.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressNumber.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddressNumber.Location = New System.Drawing.Point(232, 32)
        Me.lblAddressNumber.Name = "lblAddressNumber"
        Me.lblAddressNumber.Size = New System.Drawing.Size(104, 23)
        Me.lblAddressNumber.TabIndex = 161
        Me.lblAddressNumber.Text = "(number)"
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblCustomer.Location = New System.Drawing.Point(40, 32)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(176, 23)
        Me.lblCustomer.TabIndex = 160
        Me.lblCustomer.Text = "Customer:"
        '
        'lnkSendEmail
        '
        Me.lnkSendEmail.LinkColor = System.Drawing.Color.White
        Me.lnkSendEmail.Location = New System.Drawing.Point(512, 464)
        Me.lnkSendEmail.Name = "lnkSendEmail"
        Me.lnkSendEmail.Size = New System.Drawing.Size(152, 23)
        Me.lnkSendEmail.TabIndex = 174
        Me.lnkSendEmail.TabStop = True
        Me.lnkSendEmail.Text = "Send E-mail"
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLastName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(232, 144)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(272, 22)
        Me.txtLastName.TabIndex = 13
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFaxNumber.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxNumber.Location = New System.Drawing.Point(232, 424)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Size = New System.Drawing.Size(272, 22)
        Me.txtFaxNumber.TabIndex = 20
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtEmailAddress.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(232, 464)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(272, 22)
        Me.txtEmailAddress.TabIndex = 21
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPhoneNumber.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneNumber.Location = New System.Drawing.Point(232, 384)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(272, 22)
        Me.txtPhoneNumber.TabIndex = 19
        '
        'txtPostalCode
        '
        Me.txtPostalCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPostalCode.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalCode.Location = New System.Drawing.Point(232, 344)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(272, 22)
        Me.txtPostalCode.TabIndex = 18
        '
        'txtStateCountry
        '
        Me.txtStateCountry.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtStateCountry.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCountry.Location = New System.Drawing.Point(232, 304)
        Me.txtStateCountry.Name = "txtStateCountry"
        Me.txtStateCountry.Size = New System.Drawing.Size(272, 22)
        Me.txtStateCountry.TabIndex = 17
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCity.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(232, 264)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(272, 22)
        Me.txtCity.TabIndex = 16
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddress2.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(232, 224)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(272, 22)
        Me.txtAddress2.TabIndex = 15
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAddress1.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(232, 184)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(272, 22)
        Me.txtAddress1.TabIndex = 14
        '
        'txtFirstName
        '
        Me.txtFirstName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFirstName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(232, 104)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(272, 22)
        Me.txtFirstName.TabIndex = 12
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCompanyName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(232, 64)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(272, 22)
        Me.txtCompanyName.TabIndex = 11
        Me.txtCompanyName.Text = "Not Applicable"
        '
        'lblLastName
        '
        Me.lblLastName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblLastName.Location = New System.Drawing.Point(40, 144)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(144, 23)
        Me.lblLastName.TabIndex = 164
        Me.lblLastName.Text = "Last Name:"
        '
        'lblFaxNumber
        '
        Me.lblFaxNumber.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaxNumber.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblFaxNumber.Location = New System.Drawing.Point(40, 424)
        Me.lblFaxNumber.Name = "lblFaxNumber"
        Me.lblFaxNumber.Size = New System.Drawing.Size(160, 23)
        Me.lblFaxNumber.TabIndex = 171
        Me.lblFaxNumber.Text = "Fax Number:"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSave.Location = New System.Drawing.Point(376, 622)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 37)
        Me.btnSave.TabIndex = 66
        Me.btnSave.Text = "&Save"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'lblPostalCode
        '
        Me.lblPostalCode.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPostalCode.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPostalCode.Location = New System.Drawing.Point(40, 344)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(128, 23)
        Me.lblPostalCode.TabIndex = 169
        Me.lblPostalCode.Text = "Postal Code:"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailAddress.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblEmailAddress.Location = New System.Drawing.Point(40, 464)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(152, 23)
        Me.lblEmailAddress.TabIndex = 172
        Me.lblEmailAddress.Text = "E-mail Address:"
        '
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneNumber.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblPhoneNumber.Location = New System.Drawing.Point(40, 384)
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Size = New System.Drawing.Size(160, 23)
        Me.lblPhoneNumber.TabIndex = 170
        Me.lblPhoneNumber.Text = "Phone Number:"
        '
        'lblStateCountry
        '
        Me.lblStateCountry.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateCountry.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblStateCountry.Location = New System.Drawing.Point(40, 304)
        Me.lblStateCountry.Name = "lblStateCountry"
        Me.lblStateCountry.Size = New System.Drawing.Size(160, 23)
        Me.lblStateCountry.TabIndex = 168
        Me.lblStateCountry.Text = "State / Country:"
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblCity.Location = New System.Drawing.Point(40, 264)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(100, 23)
        Me.lblCity.TabIndex = 167
        Me.lblCity.Text = "City:"
        '
        'lblAddress2
        '
        Me.lblAddress2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddress2.Location = New System.Drawing.Point(40, 224)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(104, 23)
        Me.lblAddress2.TabIndex = 166
        Me.lblAddress2.Text = "Address 2:"
        '
        'lblAddress1
        '
        Me.lblAddress1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddress1.Location = New System.Drawing.Point(40, 184)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(104, 23)
        Me.lblAddress1.TabIndex = 165
        Me.lblAddress1.Text = "Address 1:"
        '
        'lblFirstName
        '
        Me.lblFirstName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblFirstName.Location = New System.Drawing.Point(40, 104)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(144, 23)
        Me.lblFirstName.TabIndex = 163
        Me.lblFirstName.Text = "First Name:"
        '
        'LblCompanyName
        '
        Me.LblCompanyName.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyName.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LblCompanyName.Location = New System.Drawing.Point(40, 64)
        Me.LblCompanyName.Name = "LblCompanyName"
        Me.LblCompanyName.Size = New System.Drawing.Size(168, 23)
        Me.LblCompanyName.TabIndex = 162
        Me.LblCompanyName.Text = "Company Name:"
        '
        'tabPiping
        '
        Me.tabPiping.BackColor = System.Drawing.Color.MidnightBlue
        Me.tabPiping.Controls.Add(Me.GroupBox4)
        Me.tabPiping.Controls.Add(Me.GroupBox3)
        Me.tabPiping.Controls.Add(Me.GroupBox2)
        Me.tabPiping.Controls.Add(Me.GroupBox1)
        Me.tabPiping.Controls.Add(Me.chkUnderground)
        Me.tabPiping.Controls.Add(Me.chkDischargeLine)
        Me.tabPiping.Controls.Add(Me.chkSuctionLine)
        Me.tabPiping.Controls.Add(Me.txtDisElbow45)
        Me.tabPiping.Controls.Add(Me.chkHotGasBypass)
        Me.tabPiping.Controls.Add(Me.lblCompressorType)
        Me.tabPiping.Controls.Add(Me.lstCompressorType)
        Me.tabPiping.Controls.Add(Me.lblPipingLayout)
        Me.tabPiping.Controls.Add(Me.lblPipingJobCount)
        Me.tabPiping.Controls.Add(Me.btnRefrigCalc)
        Me.tabPiping.Controls.Add(Me.lblCustomerName)
        Me.tabPiping.Controls.Add(Me.txtSucElbow45)
        Me.tabPiping.Controls.Add(Me.Label30)
        Me.tabPiping.Controls.Add(Me.lblLiqOtherDescription2)
        Me.tabPiping.Controls.Add(Me.txtLiqElbow45)
        Me.tabPiping.Controls.Add(Me.txtCapcityMinimumTons)
        Me.tabPiping.Controls.Add(Me.lblLiqElbow45)
        Me.tabPiping.Controls.Add(Me.lblCapacityMinTons)
        Me.tabPiping.Controls.Add(Me.lblCapacityTotalTons)
        Me.tabPiping.Controls.Add(Me.chkHeatPump)
        Me.tabPiping.Controls.Add(Me.txtCapcityTotalTons)
        Me.tabPiping.Controls.Add(Me.lstRefrig)
        Me.tabPiping.Controls.Add(Me.lblrefrig)
        Me.tabPiping.Controls.Add(Me.lblJobName)
        Me.tabPiping.Controls.Add(Me.txtJobName)
        Me.tabPiping.Controls.Add(Me.lstCustomerName)
        Me.tabPiping.Controls.Add(Me.Label10)
        Me.tabPiping.ForeColor = System.Drawing.Color.Blue
        Me.tabPiping.Location = New System.Drawing.Point(4, 22)
        Me.tabPiping.Name = "tabPiping"
        Me.tabPiping.Size = New System.Drawing.Size(744, 718)
        Me.tabPiping.TabIndex = 2
        Me.tabPiping.Text = "Piping"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblLiqOtherDescription)
        Me.GroupBox4.Controls.Add(Me.txtLiqOtherDescription)
        Me.GroupBox4.Controls.Add(Me.txtLiqPsiLoss)
        Me.GroupBox4.Controls.Add(Me.txtLiqNetVertLift)
        Me.GroupBox4.Controls.Add(Me.txtLiqValveSolenoid)
        Me.GroupBox4.Controls.Add(Me.txtLiqValveCheck)
        Me.GroupBox4.Controls.Add(Me.txtLiqElbow90Short)
        Me.GroupBox4.Controls.Add(Me.txtLiqElbow90Long)
        Me.GroupBox4.Controls.Add(Me.txtLiqLengthTotalFt)
        Me.GroupBox4.Controls.Add(Me.lblLiqPsiLoss)
        Me.GroupBox4.Controls.Add(Me.lblLiqNetVerticalLift)
        Me.GroupBox4.Controls.Add(Me.lblLiqValveSolenoid)
        Me.GroupBox4.Controls.Add(Me.lblLiqValveCheck)
        Me.GroupBox4.Controls.Add(Me.lblLiqElbowShort)
        Me.GroupBox4.Controls.Add(Me.lblLiqElbowLong)
        Me.GroupBox4.Controls.Add(Me.lblLiqLength)
        Me.GroupBox4.Controls.Add(Me.lblLiquidLine)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(24, 310)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(315, 306)
        Me.GroupBox4.TabIndex = 174
        Me.GroupBox4.TabStop = False
        '
        'lblLiqOtherDescription
        '
        Me.lblLiqOtherDescription.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqOtherDescription.ForeColor = System.Drawing.Color.White
        Me.lblLiqOtherDescription.Location = New System.Drawing.Point(12, 240)
        Me.lblLiqOtherDescription.Name = "lblLiqOtherDescription"
        Me.lblLiqOtherDescription.Size = New System.Drawing.Size(152, 24)
        Me.lblLiqOtherDescription.TabIndex = 99
        Me.lblLiqOtherDescription.Text = "Other - Description"
        '
        'txtLiqOtherDescription
        '
        Me.txtLiqOtherDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqOtherDescription.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqOtherDescription.Location = New System.Drawing.Point(188, 240)
        Me.txtLiqOtherDescription.Name = "txtLiqOtherDescription"
        Me.txtLiqOtherDescription.Size = New System.Drawing.Size(120, 22)
        Me.txtLiqOtherDescription.TabIndex = 57
        '
        'txtLiqPsiLoss
        '
        Me.txtLiqPsiLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqPsiLoss.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqPsiLoss.Location = New System.Drawing.Point(260, 272)
        Me.txtLiqPsiLoss.Name = "txtLiqPsiLoss"
        Me.txtLiqPsiLoss.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqPsiLoss.TabIndex = 58
        '
        'txtLiqNetVertLift
        '
        Me.txtLiqNetVertLift.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqNetVertLift.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqNetVertLift.Location = New System.Drawing.Point(260, 208)
        Me.txtLiqNetVertLift.Name = "txtLiqNetVertLift"
        Me.txtLiqNetVertLift.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqNetVertLift.TabIndex = 48
        '
        'txtLiqValveSolenoid
        '
        Me.txtLiqValveSolenoid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqValveSolenoid.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqValveSolenoid.Location = New System.Drawing.Point(260, 176)
        Me.txtLiqValveSolenoid.Name = "txtLiqValveSolenoid"
        Me.txtLiqValveSolenoid.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqValveSolenoid.TabIndex = 47
        '
        'txtLiqValveCheck
        '
        Me.txtLiqValveCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqValveCheck.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqValveCheck.Location = New System.Drawing.Point(260, 144)
        Me.txtLiqValveCheck.Name = "txtLiqValveCheck"
        Me.txtLiqValveCheck.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqValveCheck.TabIndex = 46
        '
        'txtLiqElbow90Short
        '
        Me.txtLiqElbow90Short.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqElbow90Short.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqElbow90Short.Location = New System.Drawing.Point(261, 112)
        Me.txtLiqElbow90Short.Name = "txtLiqElbow90Short"
        Me.txtLiqElbow90Short.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqElbow90Short.TabIndex = 45
        '
        'txtLiqElbow90Long
        '
        Me.txtLiqElbow90Long.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqElbow90Long.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqElbow90Long.Location = New System.Drawing.Point(260, 80)
        Me.txtLiqElbow90Long.Name = "txtLiqElbow90Long"
        Me.txtLiqElbow90Long.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqElbow90Long.TabIndex = 44
        '
        'txtLiqLengthTotalFt
        '
        Me.txtLiqLengthTotalFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqLengthTotalFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqLengthTotalFt.Location = New System.Drawing.Point(260, 52)
        Me.txtLiqLengthTotalFt.Name = "txtLiqLengthTotalFt"
        Me.txtLiqLengthTotalFt.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqLengthTotalFt.TabIndex = 43
        '
        'lblLiqPsiLoss
        '
        Me.lblLiqPsiLoss.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqPsiLoss.ForeColor = System.Drawing.Color.White
        Me.lblLiqPsiLoss.Location = New System.Drawing.Point(12, 272)
        Me.lblLiqPsiLoss.Name = "lblLiqPsiLoss"
        Me.lblLiqPsiLoss.Size = New System.Drawing.Size(72, 24)
        Me.lblLiqPsiLoss.TabIndex = 101
        Me.lblLiqPsiLoss.Text = "psi - loss"
        '
        'lblLiqNetVerticalLift
        '
        Me.lblLiqNetVerticalLift.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqNetVerticalLift.ForeColor = System.Drawing.Color.White
        Me.lblLiqNetVerticalLift.Location = New System.Drawing.Point(12, 208)
        Me.lblLiqNetVerticalLift.Name = "lblLiqNetVerticalLift"
        Me.lblLiqNetVerticalLift.Size = New System.Drawing.Size(256, 24)
        Me.lblLiqNetVerticalLift.TabIndex = 100
        Me.lblLiqNetVerticalLift.Text = "Net Vertical Lift or Drop (in feet)"
        '
        'lblLiqValveSolenoid
        '
        Me.lblLiqValveSolenoid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqValveSolenoid.ForeColor = System.Drawing.Color.White
        Me.lblLiqValveSolenoid.Location = New System.Drawing.Point(12, 176)
        Me.lblLiqValveSolenoid.Name = "lblLiqValveSolenoid"
        Me.lblLiqValveSolenoid.Size = New System.Drawing.Size(232, 24)
        Me.lblLiqValveSolenoid.TabIndex = 103
        Me.lblLiqValveSolenoid.Text = "Valve - Solenoid/Globe"
        '
        'lblLiqValveCheck
        '
        Me.lblLiqValveCheck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqValveCheck.ForeColor = System.Drawing.Color.White
        Me.lblLiqValveCheck.Location = New System.Drawing.Point(12, 144)
        Me.lblLiqValveCheck.Name = "lblLiqValveCheck"
        Me.lblLiqValveCheck.Size = New System.Drawing.Size(168, 24)
        Me.lblLiqValveCheck.TabIndex = 104
        Me.lblLiqValveCheck.Text = "Valve - Check"
        '
        'lblLiqElbowShort
        '
        Me.lblLiqElbowShort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqElbowShort.ForeColor = System.Drawing.Color.White
        Me.lblLiqElbowShort.Location = New System.Drawing.Point(12, 112)
        Me.lblLiqElbowShort.Name = "lblLiqElbowShort"
        Me.lblLiqElbowShort.Size = New System.Drawing.Size(232, 24)
        Me.lblLiqElbowShort.TabIndex = 105
        Me.lblLiqElbowShort.Text = "Elbows (short radius)"
        '
        'lblLiqElbowLong
        '
        Me.lblLiqElbowLong.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqElbowLong.ForeColor = System.Drawing.Color.White
        Me.lblLiqElbowLong.Location = New System.Drawing.Point(12, 80)
        Me.lblLiqElbowLong.Name = "lblLiqElbowLong"
        Me.lblLiqElbowLong.Size = New System.Drawing.Size(232, 24)
        Me.lblLiqElbowLong.TabIndex = 106
        Me.lblLiqElbowLong.Text = "Elbows (long radius)"
        '
        'lblLiqLength
        '
        Me.lblLiqLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqLength.ForeColor = System.Drawing.Color.White
        Me.lblLiqLength.Location = New System.Drawing.Point(12, 48)
        Me.lblLiqLength.Name = "lblLiqLength"
        Me.lblLiqLength.Size = New System.Drawing.Size(168, 24)
        Me.lblLiqLength.TabIndex = 107
        Me.lblLiqLength.Text = "Length - Total Feet"
        '
        'lblLiquidLine
        '
        Me.lblLiquidLine.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiquidLine.ForeColor = System.Drawing.Color.White
        Me.lblLiquidLine.Location = New System.Drawing.Point(80, 16)
        Me.lblLiquidLine.Name = "lblLiquidLine"
        Me.lblLiquidLine.Size = New System.Drawing.Size(136, 24)
        Me.lblLiquidLine.TabIndex = 108
        Me.lblLiquidLine.Text = "LIQUID LINE"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblOtherDescription)
        Me.GroupBox3.Controls.Add(Me.txtDisPsiLoss)
        Me.GroupBox3.Controls.Add(Me.txtDisOtherDescription)
        Me.GroupBox3.Controls.Add(Me.txtDisVertRiserFt)
        Me.GroupBox3.Controls.Add(Me.txtDisValveSolenoid)
        Me.GroupBox3.Controls.Add(Me.txtDisValveCheck)
        Me.GroupBox3.Controls.Add(Me.txtDisElbow90Short)
        Me.GroupBox3.Controls.Add(Me.txtDisElbow90Long)
        Me.GroupBox3.Controls.Add(Me.txtDisLengthTotalFt)
        Me.GroupBox3.Controls.Add(Me.lblDischargeLine)
        Me.GroupBox3.Controls.Add(Me.lblLengthTotalFeet)
        Me.GroupBox3.Controls.Add(Me.txtSucOtherDescription)
        Me.GroupBox3.Controls.Add(Me.txtSucPsiLoss)
        Me.GroupBox3.Controls.Add(Me.txtSucVertRiserFt)
        Me.GroupBox3.Controls.Add(Me.txtSucValveSolenoid)
        Me.GroupBox3.Controls.Add(Me.txtSucValveCheck)
        Me.GroupBox3.Controls.Add(Me.txtSucElbow90Short)
        Me.GroupBox3.Controls.Add(Me.txtSucElbow90Long)
        Me.GroupBox3.Controls.Add(Me.txtSucLengthTotalFt)
        Me.GroupBox3.Controls.Add(Me.lblPsiLoss)
        Me.GroupBox3.Controls.Add(Me.lblNetVerticalLift)
        Me.GroupBox3.Controls.Add(Me.lblValveSolenoid)
        Me.GroupBox3.Controls.Add(Me.lblValveCheck)
        Me.GroupBox3.Controls.Add(Me.lblElbowShort)
        Me.GroupBox3.Controls.Add(Me.lblElbowLong)
        Me.GroupBox3.Controls.Add(Me.lblSuctionLine)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox3.Location = New System.Drawing.Point(415, 310)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(311, 306)
        Me.GroupBox3.TabIndex = 173
        Me.GroupBox3.TabStop = False
        '
        'lblOtherDescription
        '
        Me.lblOtherDescription.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherDescription.ForeColor = System.Drawing.Color.White
        Me.lblOtherDescription.Location = New System.Drawing.Point(7, 240)
        Me.lblOtherDescription.Name = "lblOtherDescription"
        Me.lblOtherDescription.Size = New System.Drawing.Size(152, 24)
        Me.lblOtherDescription.TabIndex = 100
        Me.lblOtherDescription.Text = "Other - Description"
        '
        'txtDisPsiLoss
        '
        Me.txtDisPsiLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisPsiLoss.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisPsiLoss.Location = New System.Drawing.Point(201, 272)
        Me.txtDisPsiLoss.MaxLength = 3
        Me.txtDisPsiLoss.Name = "txtDisPsiLoss"
        Me.txtDisPsiLoss.Size = New System.Drawing.Size(48, 22)
        Me.txtDisPsiLoss.TabIndex = 67
        Me.txtDisPsiLoss.Visible = False
        '
        'txtDisOtherDescription
        '
        Me.txtDisOtherDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisOtherDescription.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisOtherDescription.Location = New System.Drawing.Point(58, 272)
        Me.txtDisOtherDescription.Name = "txtDisOtherDescription"
        Me.txtDisOtherDescription.Size = New System.Drawing.Size(128, 22)
        Me.txtDisOtherDescription.TabIndex = 66
        Me.txtDisOtherDescription.Visible = False
        '
        'txtDisVertRiserFt
        '
        Me.txtDisVertRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisVertRiserFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisVertRiserFt.Location = New System.Drawing.Point(201, 212)
        Me.txtDisVertRiserFt.Name = "txtDisVertRiserFt"
        Me.txtDisVertRiserFt.Size = New System.Drawing.Size(48, 22)
        Me.txtDisVertRiserFt.TabIndex = 65
        Me.txtDisVertRiserFt.Visible = False
        '
        'txtDisValveSolenoid
        '
        Me.txtDisValveSolenoid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisValveSolenoid.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisValveSolenoid.Location = New System.Drawing.Point(201, 176)
        Me.txtDisValveSolenoid.Name = "txtDisValveSolenoid"
        Me.txtDisValveSolenoid.Size = New System.Drawing.Size(48, 22)
        Me.txtDisValveSolenoid.TabIndex = 64
        Me.txtDisValveSolenoid.Visible = False
        '
        'txtDisValveCheck
        '
        Me.txtDisValveCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisValveCheck.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisValveCheck.Location = New System.Drawing.Point(255, 144)
        Me.txtDisValveCheck.Name = "txtDisValveCheck"
        Me.txtDisValveCheck.Size = New System.Drawing.Size(48, 22)
        Me.txtDisValveCheck.TabIndex = 63
        Me.txtDisValveCheck.Visible = False
        '
        'txtDisElbow90Short
        '
        Me.txtDisElbow90Short.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisElbow90Short.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisElbow90Short.Location = New System.Drawing.Point(201, 112)
        Me.txtDisElbow90Short.Name = "txtDisElbow90Short"
        Me.txtDisElbow90Short.Size = New System.Drawing.Size(48, 22)
        Me.txtDisElbow90Short.TabIndex = 62
        Me.txtDisElbow90Short.Visible = False
        '
        'txtDisElbow90Long
        '
        Me.txtDisElbow90Long.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisElbow90Long.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisElbow90Long.Location = New System.Drawing.Point(201, 144)
        Me.txtDisElbow90Long.Name = "txtDisElbow90Long"
        Me.txtDisElbow90Long.Size = New System.Drawing.Size(48, 22)
        Me.txtDisElbow90Long.TabIndex = 61
        Me.txtDisElbow90Long.Visible = False
        '
        'txtDisLengthTotalFt
        '
        Me.txtDisLengthTotalFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisLengthTotalFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisLengthTotalFt.Location = New System.Drawing.Point(201, 48)
        Me.txtDisLengthTotalFt.Name = "txtDisLengthTotalFt"
        Me.txtDisLengthTotalFt.Size = New System.Drawing.Size(48, 22)
        Me.txtDisLengthTotalFt.TabIndex = 60
        Me.txtDisLengthTotalFt.Visible = False
        '
        'lblDischargeLine
        '
        Me.lblDischargeLine.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischargeLine.ForeColor = System.Drawing.Color.White
        Me.lblDischargeLine.Location = New System.Drawing.Point(71, 16)
        Me.lblDischargeLine.Name = "lblDischargeLine"
        Me.lblDischargeLine.Size = New System.Drawing.Size(168, 24)
        Me.lblDischargeLine.TabIndex = 86
        Me.lblDischargeLine.Text = "DISCHARGE LINE"
        Me.lblDischargeLine.Visible = False
        '
        'lblLengthTotalFeet
        '
        Me.lblLengthTotalFeet.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLengthTotalFeet.ForeColor = System.Drawing.Color.White
        Me.lblLengthTotalFeet.Location = New System.Drawing.Point(7, 48)
        Me.lblLengthTotalFeet.Name = "lblLengthTotalFeet"
        Me.lblLengthTotalFeet.Size = New System.Drawing.Size(232, 24)
        Me.lblLengthTotalFeet.TabIndex = 65
        Me.lblLengthTotalFeet.Text = "Length - Total Feet"
        '
        'txtSucOtherDescription
        '
        Me.txtSucOtherDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucOtherDescription.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucOtherDescription.Location = New System.Drawing.Point(175, 240)
        Me.txtSucOtherDescription.Name = "txtSucOtherDescription"
        Me.txtSucOtherDescription.Size = New System.Drawing.Size(128, 22)
        Me.txtSucOtherDescription.TabIndex = 54
        '
        'txtSucPsiLoss
        '
        Me.txtSucPsiLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucPsiLoss.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucPsiLoss.Location = New System.Drawing.Point(255, 272)
        Me.txtSucPsiLoss.MaxLength = 3
        Me.txtSucPsiLoss.Name = "txtSucPsiLoss"
        Me.txtSucPsiLoss.Size = New System.Drawing.Size(48, 22)
        Me.txtSucPsiLoss.TabIndex = 53
        '
        'txtSucVertRiserFt
        '
        Me.txtSucVertRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucVertRiserFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucVertRiserFt.Location = New System.Drawing.Point(255, 208)
        Me.txtSucVertRiserFt.Name = "txtSucVertRiserFt"
        Me.txtSucVertRiserFt.Size = New System.Drawing.Size(48, 22)
        Me.txtSucVertRiserFt.TabIndex = 52
        '
        'txtSucValveSolenoid
        '
        Me.txtSucValveSolenoid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucValveSolenoid.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucValveSolenoid.Location = New System.Drawing.Point(255, 176)
        Me.txtSucValveSolenoid.Name = "txtSucValveSolenoid"
        Me.txtSucValveSolenoid.Size = New System.Drawing.Size(48, 22)
        Me.txtSucValveSolenoid.TabIndex = 51
        '
        'txtSucValveCheck
        '
        Me.txtSucValveCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucValveCheck.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucValveCheck.Location = New System.Drawing.Point(255, 144)
        Me.txtSucValveCheck.Name = "txtSucValveCheck"
        Me.txtSucValveCheck.Size = New System.Drawing.Size(48, 22)
        Me.txtSucValveCheck.TabIndex = 50
        '
        'txtSucElbow90Short
        '
        Me.txtSucElbow90Short.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucElbow90Short.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucElbow90Short.Location = New System.Drawing.Point(255, 112)
        Me.txtSucElbow90Short.Name = "txtSucElbow90Short"
        Me.txtSucElbow90Short.Size = New System.Drawing.Size(48, 22)
        Me.txtSucElbow90Short.TabIndex = 48
        '
        'txtSucElbow90Long
        '
        Me.txtSucElbow90Long.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucElbow90Long.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucElbow90Long.Location = New System.Drawing.Point(255, 82)
        Me.txtSucElbow90Long.Name = "txtSucElbow90Long"
        Me.txtSucElbow90Long.Size = New System.Drawing.Size(48, 22)
        Me.txtSucElbow90Long.TabIndex = 47
        '
        'txtSucLengthTotalFt
        '
        Me.txtSucLengthTotalFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucLengthTotalFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucLengthTotalFt.Location = New System.Drawing.Point(255, 48)
        Me.txtSucLengthTotalFt.Name = "txtSucLengthTotalFt"
        Me.txtSucLengthTotalFt.Size = New System.Drawing.Size(48, 22)
        Me.txtSucLengthTotalFt.TabIndex = 51
        '
        'lblPsiLoss
        '
        Me.lblPsiLoss.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPsiLoss.ForeColor = System.Drawing.Color.White
        Me.lblPsiLoss.Location = New System.Drawing.Point(7, 272)
        Me.lblPsiLoss.Name = "lblPsiLoss"
        Me.lblPsiLoss.Size = New System.Drawing.Size(72, 24)
        Me.lblPsiLoss.TabIndex = 140
        Me.lblPsiLoss.Text = "psi - loss"
        '
        'lblNetVerticalLift
        '
        Me.lblNetVerticalLift.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetVerticalLift.ForeColor = System.Drawing.Color.White
        Me.lblNetVerticalLift.Location = New System.Drawing.Point(7, 208)
        Me.lblNetVerticalLift.Name = "lblNetVerticalLift"
        Me.lblNetVerticalLift.Size = New System.Drawing.Size(168, 24)
        Me.lblNetVerticalLift.TabIndex = 56
        Me.lblNetVerticalLift.Text = "Vertical (in feet)"
        '
        'lblValveSolenoid
        '
        Me.lblValveSolenoid.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValveSolenoid.ForeColor = System.Drawing.Color.White
        Me.lblValveSolenoid.Location = New System.Drawing.Point(7, 176)
        Me.lblValveSolenoid.Name = "lblValveSolenoid"
        Me.lblValveSolenoid.Size = New System.Drawing.Size(232, 24)
        Me.lblValveSolenoid.TabIndex = 55
        Me.lblValveSolenoid.Text = "Valve - Solenoid/Globe"
        '
        'lblValveCheck
        '
        Me.lblValveCheck.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValveCheck.ForeColor = System.Drawing.Color.White
        Me.lblValveCheck.Location = New System.Drawing.Point(7, 144)
        Me.lblValveCheck.Name = "lblValveCheck"
        Me.lblValveCheck.Size = New System.Drawing.Size(168, 24)
        Me.lblValveCheck.TabIndex = 54
        Me.lblValveCheck.Text = "Valve - Check"
        '
        'lblElbowShort
        '
        Me.lblElbowShort.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElbowShort.ForeColor = System.Drawing.Color.White
        Me.lblElbowShort.Location = New System.Drawing.Point(7, 112)
        Me.lblElbowShort.Name = "lblElbowShort"
        Me.lblElbowShort.Size = New System.Drawing.Size(232, 24)
        Me.lblElbowShort.TabIndex = 53
        Me.lblElbowShort.Text = "Elbow - 90 deg. - Short"
        '
        'lblElbowLong
        '
        Me.lblElbowLong.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElbowLong.ForeColor = System.Drawing.Color.White
        Me.lblElbowLong.Location = New System.Drawing.Point(7, 80)
        Me.lblElbowLong.Name = "lblElbowLong"
        Me.lblElbowLong.Size = New System.Drawing.Size(232, 24)
        Me.lblElbowLong.TabIndex = 52
        Me.lblElbowLong.Text = "Elbow - 90 deg. - Long"
        '
        'lblSuctionLine
        '
        Me.lblSuctionLine.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuctionLine.ForeColor = System.Drawing.Color.White
        Me.lblSuctionLine.Location = New System.Drawing.Point(79, 16)
        Me.lblSuctionLine.Name = "lblSuctionLine"
        Me.lblSuctionLine.Size = New System.Drawing.Size(144, 24)
        Me.lblSuctionLine.TabIndex = 26
        Me.lblSuctionLine.Text = "SUCTION LINE"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnRefrigOptions)
        Me.GroupBox2.Controls.Add(Me.btnAddOptionsToCalc)
        Me.GroupBox2.Controls.Add(Me.txtSuctionSuperheat)
        Me.GroupBox2.Controls.Add(Me.txtSaturatedSuctionTemp)
        Me.GroupBox2.Controls.Add(Me.txtLiquidSubcooling)
        Me.GroupBox2.Controls.Add(Me.txtCondensingTemp)
        Me.GroupBox2.Controls.Add(Me.lblSuctionSuperheat)
        Me.GroupBox2.Controls.Add(Me.lblSaturatedSuctionTemp)
        Me.GroupBox2.Controls.Add(Me.lblLiquidSubcooling)
        Me.GroupBox2.Controls.Add(Me.lblCondensingTemp)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(354, 159)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(373, 145)
        Me.GroupBox2.TabIndex = 172
        Me.GroupBox2.TabStop = False
        '
        'btnRefrigOptions
        '
        Me.btnRefrigOptions.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefrigOptions.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefrigOptions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefrigOptions.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnRefrigOptions.Location = New System.Drawing.Point(206, 113)
        Me.btnRefrigOptions.Name = "btnRefrigOptions"
        Me.btnRefrigOptions.Size = New System.Drawing.Size(96, 23)
        Me.btnRefrigOptions.TabIndex = 68
        Me.btnRefrigOptions.Text = "&Defaults"
        Me.btnRefrigOptions.UseVisualStyleBackColor = False
        '
        'btnAddOptionsToCalc
        '
        Me.btnAddOptionsToCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnAddOptionsToCalc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddOptionsToCalc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddOptionsToCalc.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAddOptionsToCalc.Location = New System.Drawing.Point(206, 112)
        Me.btnAddOptionsToCalc.Name = "btnAddOptionsToCalc"
        Me.btnAddOptionsToCalc.Size = New System.Drawing.Size(96, 23)
        Me.btnAddOptionsToCalc.TabIndex = 74
        Me.btnAddOptionsToCalc.Text = "&Refresh"
        Me.btnAddOptionsToCalc.UseVisualStyleBackColor = False
        '
        'txtSuctionSuperheat
        '
        Me.txtSuctionSuperheat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSuctionSuperheat.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSuctionSuperheat.Location = New System.Drawing.Point(318, 112)
        Me.txtSuctionSuperheat.Name = "txtSuctionSuperheat"
        Me.txtSuctionSuperheat.ReadOnly = True
        Me.txtSuctionSuperheat.Size = New System.Drawing.Size(48, 22)
        Me.txtSuctionSuperheat.TabIndex = 170
        Me.txtSuctionSuperheat.Text = "15"
        '
        'txtSaturatedSuctionTemp
        '
        Me.txtSaturatedSuctionTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSaturatedSuctionTemp.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSaturatedSuctionTemp.Location = New System.Drawing.Point(318, 80)
        Me.txtSaturatedSuctionTemp.Name = "txtSaturatedSuctionTemp"
        Me.txtSaturatedSuctionTemp.ReadOnly = True
        Me.txtSaturatedSuctionTemp.Size = New System.Drawing.Size(48, 22)
        Me.txtSaturatedSuctionTemp.TabIndex = 169
        Me.txtSaturatedSuctionTemp.Text = "45"
        '
        'txtLiquidSubcooling
        '
        Me.txtLiquidSubcooling.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiquidSubcooling.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiquidSubcooling.Location = New System.Drawing.Point(318, 48)
        Me.txtLiquidSubcooling.Name = "txtLiquidSubcooling"
        Me.txtLiquidSubcooling.ReadOnly = True
        Me.txtLiquidSubcooling.Size = New System.Drawing.Size(48, 22)
        Me.txtLiquidSubcooling.TabIndex = 168
        Me.txtLiquidSubcooling.Text = "10"
        '
        'txtCondensingTemp
        '
        Me.txtCondensingTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCondensingTemp.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCondensingTemp.Location = New System.Drawing.Point(318, 16)
        Me.txtCondensingTemp.Name = "txtCondensingTemp"
        Me.txtCondensingTemp.ReadOnly = True
        Me.txtCondensingTemp.Size = New System.Drawing.Size(48, 22)
        Me.txtCondensingTemp.TabIndex = 167
        Me.txtCondensingTemp.Text = "115"
        '
        'lblSuctionSuperheat
        '
        Me.lblSuctionSuperheat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuctionSuperheat.ForeColor = System.Drawing.Color.White
        Me.lblSuctionSuperheat.Location = New System.Drawing.Point(6, 112)
        Me.lblSuctionSuperheat.Name = "lblSuctionSuperheat"
        Me.lblSuctionSuperheat.Size = New System.Drawing.Size(224, 24)
        Me.lblSuctionSuperheat.TabIndex = 111
        Me.lblSuctionSuperheat.Text = "Suction Superheat - deg. F"
        '
        'lblSaturatedSuctionTemp
        '
        Me.lblSaturatedSuctionTemp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaturatedSuctionTemp.ForeColor = System.Drawing.Color.White
        Me.lblSaturatedSuctionTemp.Location = New System.Drawing.Point(6, 80)
        Me.lblSaturatedSuctionTemp.Name = "lblSaturatedSuctionTemp"
        Me.lblSaturatedSuctionTemp.Size = New System.Drawing.Size(304, 24)
        Me.lblSaturatedSuctionTemp.TabIndex = 110
        Me.lblSaturatedSuctionTemp.Text = "Saturated Suction Temperature - deg. F"
        '
        'lblLiquidSubcooling
        '
        Me.lblLiquidSubcooling.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiquidSubcooling.ForeColor = System.Drawing.Color.White
        Me.lblLiquidSubcooling.Location = New System.Drawing.Point(6, 48)
        Me.lblLiquidSubcooling.Name = "lblLiquidSubcooling"
        Me.lblLiquidSubcooling.Size = New System.Drawing.Size(256, 24)
        Me.lblLiquidSubcooling.TabIndex = 112
        Me.lblLiquidSubcooling.Text = "Liquid Subcooling - deg. F"
        '
        'lblCondensingTemp
        '
        Me.lblCondensingTemp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondensingTemp.ForeColor = System.Drawing.Color.White
        Me.lblCondensingTemp.Location = New System.Drawing.Point(6, 16)
        Me.lblCondensingTemp.Name = "lblCondensingTemp"
        Me.lblCondensingTemp.Size = New System.Drawing.Size(256, 24)
        Me.lblCondensingTemp.TabIndex = 113
        Me.lblCondensingTemp.Text = "Condensing Temperature - deg. F"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtFactoryChargeOz)
        Me.GroupBox1.Controls.Add(Me.txtCoilAddedOz)
        Me.GroupBox1.Controls.Add(Me.txtIncludedLineLengthFt)
        Me.GroupBox1.Controls.Add(Me.txtFactoryChargeIbs)
        Me.GroupBox1.Controls.Add(Me.lblIncludedLineLength)
        Me.GroupBox1.Controls.Add(Me.lblFactoryCharge)
        Me.GroupBox1.Controls.Add(Me.lblCoilAdder)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(24, 200)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 104)
        Me.GroupBox1.TabIndex = 171
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(244, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 24)
        Me.Label4.TabIndex = 112
        Me.Label4.Text = "oz"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(172, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 24)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "Ibs."
        '
        'txtFactoryChargeOz
        '
        Me.txtFactoryChargeOz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFactoryChargeOz.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFactoryChargeOz.Location = New System.Drawing.Point(212, 13)
        Me.txtFactoryChargeOz.Name = "txtFactoryChargeOz"
        Me.txtFactoryChargeOz.Size = New System.Drawing.Size(32, 22)
        Me.txtFactoryChargeOz.TabIndex = 105
        '
        'txtCoilAddedOz
        '
        Me.txtCoilAddedOz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCoilAddedOz.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoilAddedOz.Location = New System.Drawing.Point(228, 77)
        Me.txtCoilAddedOz.Name = "txtCoilAddedOz"
        Me.txtCoilAddedOz.Size = New System.Drawing.Size(40, 22)
        Me.txtCoilAddedOz.TabIndex = 107
        '
        'txtIncludedLineLengthFt
        '
        Me.txtIncludedLineLengthFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtIncludedLineLengthFt.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncludedLineLengthFt.Location = New System.Drawing.Point(228, 45)
        Me.txtIncludedLineLengthFt.Name = "txtIncludedLineLengthFt"
        Me.txtIncludedLineLengthFt.Size = New System.Drawing.Size(40, 22)
        Me.txtIncludedLineLengthFt.TabIndex = 106
        '
        'txtFactoryChargeIbs
        '
        Me.txtFactoryChargeIbs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFactoryChargeIbs.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFactoryChargeIbs.Location = New System.Drawing.Point(132, 13)
        Me.txtFactoryChargeIbs.Name = "txtFactoryChargeIbs"
        Me.txtFactoryChargeIbs.Size = New System.Drawing.Size(32, 22)
        Me.txtFactoryChargeIbs.TabIndex = 104
        '
        'lblIncludedLineLength
        '
        Me.lblIncludedLineLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncludedLineLength.ForeColor = System.Drawing.Color.White
        Me.lblIncludedLineLength.Location = New System.Drawing.Point(8, 48)
        Me.lblIncludedLineLength.Name = "lblIncludedLineLength"
        Me.lblIncludedLineLength.Size = New System.Drawing.Size(240, 24)
        Me.lblIncludedLineLength.TabIndex = 80
        Me.lblIncludedLineLength.Text = "Included Line Length (in feet)"
        '
        'lblFactoryCharge
        '
        Me.lblFactoryCharge.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFactoryCharge.ForeColor = System.Drawing.Color.White
        Me.lblFactoryCharge.Location = New System.Drawing.Point(8, 16)
        Me.lblFactoryCharge.Name = "lblFactoryCharge"
        Me.lblFactoryCharge.Size = New System.Drawing.Size(120, 24)
        Me.lblFactoryCharge.TabIndex = 79
        Me.lblFactoryCharge.Text = "Factory Charge"
        '
        'lblCoilAdder
        '
        Me.lblCoilAdder.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoilAdder.ForeColor = System.Drawing.Color.White
        Me.lblCoilAdder.Location = New System.Drawing.Point(8, 80)
        Me.lblCoilAdder.Name = "lblCoilAdder"
        Me.lblCoilAdder.Size = New System.Drawing.Size(184, 19)
        Me.lblCoilAdder.TabIndex = 81
        Me.lblCoilAdder.Text = "Coil Adder (in ounces)"
        '
        'chkUnderground
        '
        Me.chkUnderground.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUnderground.ForeColor = System.Drawing.Color.White
        Me.chkUnderground.Location = New System.Drawing.Point(176, 96)
        Me.chkUnderground.Name = "chkUnderground"
        Me.chkUnderground.Size = New System.Drawing.Size(168, 24)
        Me.chkUnderground.TabIndex = 34
        Me.chkUnderground.Text = "Under Ground Line"
        Me.chkUnderground.Visible = False
        '
        'chkDischargeLine
        '
        Me.chkDischargeLine.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDischargeLine.ForeColor = System.Drawing.Color.White
        Me.chkDischargeLine.Location = New System.Drawing.Point(24, 66)
        Me.chkDischargeLine.Name = "chkDischargeLine"
        Me.chkDischargeLine.Size = New System.Drawing.Size(136, 24)
        Me.chkDischargeLine.TabIndex = 31
        Me.chkDischargeLine.Text = "Discharge Line"
        Me.chkDischargeLine.Visible = False
        '
        'chkSuctionLine
        '
        Me.chkSuctionLine.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSuctionLine.ForeColor = System.Drawing.Color.White
        Me.chkSuctionLine.Location = New System.Drawing.Point(350, 96)
        Me.chkSuctionLine.Name = "chkSuctionLine"
        Me.chkSuctionLine.Size = New System.Drawing.Size(128, 24)
        Me.chkSuctionLine.TabIndex = 30
        Me.chkSuctionLine.Text = "Suction Line"
        '
        'txtDisElbow45
        '
        Me.txtDisElbow45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisElbow45.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisElbow45.Location = New System.Drawing.Point(538, 623)
        Me.txtDisElbow45.Name = "txtDisElbow45"
        Me.txtDisElbow45.Size = New System.Drawing.Size(48, 22)
        Me.txtDisElbow45.TabIndex = 90
        Me.txtDisElbow45.Visible = False
        Me.txtDisElbow45.WordWrap = False
        '
        'chkHotGasBypass
        '
        Me.chkHotGasBypass.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHotGasBypass.ForeColor = System.Drawing.Color.GhostWhite
        Me.chkHotGasBypass.Location = New System.Drawing.Point(176, 57)
        Me.chkHotGasBypass.Name = "chkHotGasBypass"
        Me.chkHotGasBypass.Size = New System.Drawing.Size(144, 32)
        Me.chkHotGasBypass.TabIndex = 32
        Me.chkHotGasBypass.Text = "Hot Gas Bypass"
        Me.chkHotGasBypass.Visible = False
        '
        'lblCompressorType
        '
        Me.lblCompressorType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompressorType.ForeColor = System.Drawing.Color.White
        Me.lblCompressorType.Location = New System.Drawing.Point(24, 168)
        Me.lblCompressorType.Name = "lblCompressorType"
        Me.lblCompressorType.Size = New System.Drawing.Size(144, 24)
        Me.lblCompressorType.TabIndex = 71
        Me.lblCompressorType.Text = "Compressor Type:"
        '
        'lstCompressorType
        '
        Me.lstCompressorType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstCompressorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstCompressorType.Items.AddRange(New Object() {"Single Stage", "Two Stage Scroll", "Two Stage Recip"})
        Me.lstCompressorType.Location = New System.Drawing.Point(176, 168)
        Me.lstCompressorType.Name = "lstCompressorType"
        Me.lstCompressorType.Size = New System.Drawing.Size(152, 21)
        Me.lstCompressorType.TabIndex = 38
        '
        'lblPipingLayout
        '
        Me.lblPipingLayout.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPipingLayout.ForeColor = System.Drawing.Color.White
        Me.lblPipingLayout.Location = New System.Drawing.Point(24, 24)
        Me.lblPipingLayout.Name = "lblPipingLayout"
        Me.lblPipingLayout.Size = New System.Drawing.Size(136, 24)
        Me.lblPipingLayout.TabIndex = 69
        Me.lblPipingLayout.Text = "Piping Job:"
        '
        'lblPipingJobCount
        '
        Me.lblPipingJobCount.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPipingJobCount.ForeColor = System.Drawing.Color.White
        Me.lblPipingJobCount.Location = New System.Drawing.Point(168, 24)
        Me.lblPipingJobCount.Name = "lblPipingJobCount"
        Me.lblPipingJobCount.Size = New System.Drawing.Size(160, 23)
        Me.lblPipingJobCount.TabIndex = 68
        '
        'btnRefrigCalc
        '
        Me.btnRefrigCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnRefrigCalc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefrigCalc.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefrigCalc.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnRefrigCalc.Location = New System.Drawing.Point(640, 622)
        Me.btnRefrigCalc.Name = "btnRefrigCalc"
        Me.btnRefrigCalc.Size = New System.Drawing.Size(88, 24)
        Me.btnRefrigCalc.TabIndex = 59
        Me.btnRefrigCalc.Text = "&Calculate"
        Me.btnRefrigCalc.UseVisualStyleBackColor = False
        '
        'lblCustomerName
        '
        Me.lblCustomerName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.ForeColor = System.Drawing.Color.White
        Me.lblCustomerName.Location = New System.Drawing.Point(336, 24)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(136, 24)
        Me.lblCustomerName.TabIndex = 66
        Me.lblCustomerName.Text = "Customer Name:"
        '
        'txtSucElbow45
        '
        Me.txtSucElbow45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucElbow45.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucElbow45.Location = New System.Drawing.Point(484, 622)
        Me.txtSucElbow45.Name = "txtSucElbow45"
        Me.txtSucElbow45.Size = New System.Drawing.Size(48, 22)
        Me.txtSucElbow45.TabIndex = 124
        Me.txtSucElbow45.Visible = False
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Yellow
        Me.Label30.Location = New System.Drawing.Point(378, 628)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 23)
        Me.Label30.TabIndex = 125
        Me.Label30.Text = "Other- Description"
        Me.Label30.Visible = False
        '
        'lblLiqOtherDescription2
        '
        Me.lblLiqOtherDescription2.ForeColor = System.Drawing.Color.Yellow
        Me.lblLiqOtherDescription2.Location = New System.Drawing.Point(68, 628)
        Me.lblLiqOtherDescription2.Name = "lblLiqOtherDescription2"
        Me.lblLiqOtherDescription2.Size = New System.Drawing.Size(100, 23)
        Me.lblLiqOtherDescription2.TabIndex = 120
        Me.lblLiqOtherDescription2.Text = "Other- Description"
        Me.lblLiqOtherDescription2.Visible = False
        '
        'txtLiqElbow45
        '
        Me.txtLiqElbow45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqElbow45.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiqElbow45.Location = New System.Drawing.Point(280, 622)
        Me.txtLiqElbow45.Name = "txtLiqElbow45"
        Me.txtLiqElbow45.Size = New System.Drawing.Size(48, 22)
        Me.txtLiqElbow45.TabIndex = 121
        Me.txtLiqElbow45.Visible = False
        '
        'txtCapcityMinimumTons
        '
        Me.txtCapcityMinimumTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCapcityMinimumTons.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapcityMinimumTons.Location = New System.Drawing.Point(680, 128)
        Me.txtCapcityMinimumTons.Name = "txtCapcityMinimumTons"
        Me.txtCapcityMinimumTons.Size = New System.Drawing.Size(40, 22)
        Me.txtCapcityMinimumTons.TabIndex = 36
        '
        'lblLiqElbow45
        '
        Me.lblLiqElbow45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqElbow45.ForeColor = System.Drawing.Color.White
        Me.lblLiqElbow45.Location = New System.Drawing.Point(48, 626)
        Me.lblLiqElbow45.Name = "lblLiqElbow45"
        Me.lblLiqElbow45.Size = New System.Drawing.Size(192, 24)
        Me.lblLiqElbow45.TabIndex = 119
        Me.lblLiqElbow45.Text = "Elbow - 45 deg. - each"
        Me.lblLiqElbow45.Visible = False
        '
        'lblCapacityMinTons
        '
        Me.lblCapacityMinTons.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacityMinTons.ForeColor = System.Drawing.Color.White
        Me.lblCapacityMinTons.Location = New System.Drawing.Point(448, 128)
        Me.lblCapacityMinTons.Name = "lblCapacityMinTons"
        Me.lblCapacityMinTons.Size = New System.Drawing.Size(224, 24)
        Me.lblCapacityMinTons.TabIndex = 117
        Me.lblCapacityMinTons.Text = "Capacity - Minimum (in tons)"
        '
        'lblCapacityTotalTons
        '
        Me.lblCapacityTotalTons.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapacityTotalTons.ForeColor = System.Drawing.Color.White
        Me.lblCapacityTotalTons.Location = New System.Drawing.Point(504, 104)
        Me.lblCapacityTotalTons.Name = "lblCapacityTotalTons"
        Me.lblCapacityTotalTons.Size = New System.Drawing.Size(168, 24)
        Me.lblCapacityTotalTons.TabIndex = 116
        Me.lblCapacityTotalTons.Text = "Capacity - Total Tons"
        '
        'chkHeatPump
        '
        Me.chkHeatPump.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHeatPump.ForeColor = System.Drawing.Color.White
        Me.chkHeatPump.Location = New System.Drawing.Point(24, 96)
        Me.chkHeatPump.Name = "chkHeatPump"
        Me.chkHeatPump.Size = New System.Drawing.Size(112, 24)
        Me.chkHeatPump.TabIndex = 33
        Me.chkHeatPump.Text = "Heat Pump"
        Me.chkHeatPump.Visible = False
        '
        'txtCapcityTotalTons
        '
        Me.txtCapcityTotalTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtCapcityTotalTons.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCapcityTotalTons.Location = New System.Drawing.Point(680, 96)
        Me.txtCapcityTotalTons.Name = "txtCapcityTotalTons"
        Me.txtCapcityTotalTons.Size = New System.Drawing.Size(40, 22)
        Me.txtCapcityTotalTons.TabIndex = 35
        '
        'lstRefrig
        '
        Me.lstRefrig.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstRefrig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstRefrig.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRefrig.ItemHeight = 16
        Me.lstRefrig.Items.AddRange(New Object() {"R22", "R410A"})
        Me.lstRefrig.Location = New System.Drawing.Point(176, 136)
        Me.lstRefrig.Name = "lstRefrig"
        Me.lstRefrig.Size = New System.Drawing.Size(152, 24)
        Me.lstRefrig.TabIndex = 37
        '
        'lblrefrig
        '
        Me.lblrefrig.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrefrig.ForeColor = System.Drawing.Color.White
        Me.lblrefrig.Location = New System.Drawing.Point(24, 136)
        Me.lblrefrig.Name = "lblrefrig"
        Me.lblrefrig.Size = New System.Drawing.Size(144, 24)
        Me.lblrefrig.TabIndex = 4
        Me.lblrefrig.Text = "Refrigerant Type:"
        '
        'lblJobName
        '
        Me.lblJobName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJobName.ForeColor = System.Drawing.Color.White
        Me.lblJobName.Location = New System.Drawing.Point(432, 64)
        Me.lblJobName.Name = "lblJobName"
        Me.lblJobName.Size = New System.Drawing.Size(88, 24)
        Me.lblJobName.TabIndex = 133
        Me.lblJobName.Text = "Job Name:"
        '
        'txtJobName
        '
        Me.txtJobName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtJobName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobName.Location = New System.Drawing.Point(536, 64)
        Me.txtJobName.Name = "txtJobName"
        Me.txtJobName.Size = New System.Drawing.Size(184, 22)
        Me.txtJobName.TabIndex = 29
        '
        'lstCustomerName
        '
        Me.lstCustomerName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstCustomerName.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCustomerName.ItemHeight = 16
        Me.lstCustomerName.Location = New System.Drawing.Point(488, 24)
        Me.lstCustomerName.Name = "lstCustomerName"
        Me.lstCustomerName.Size = New System.Drawing.Size(232, 24)
        Me.lstCustomerName.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(360, 626)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(192, 24)
        Me.Label10.TabIndex = 123
        Me.Label10.Text = "Elbow - 45 deg."
        Me.Label10.Visible = False
        '
        'mnuHotgasBypassDiagram
        '
        Me.mnuHotgasBypassDiagram.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuCreateJob, Me.menuDeleteJob, Me.menuSave, Me.menuUpdate, Me.menuNextJob, Me.menuPreviousJob, Me.MenuItem3, Me.mnuMainExit})
        Me.MenuItem1.Text = "&File"
        '
        'menuCreateJob
        '
        Me.menuCreateJob.Index = 0
        Me.menuCreateJob.Text = "&Create New Job"
        '
        'menuDeleteJob
        '
        Me.menuDeleteJob.Index = 1
        Me.menuDeleteJob.Text = "&Delete Current Job"
        '
        'menuSave
        '
        Me.menuSave.Index = 2
        Me.menuSave.Text = "&Save"
        '
        'menuUpdate
        '
        Me.menuUpdate.Index = 3
        Me.menuUpdate.Text = "&Update This Job"
        '
        'menuNextJob
        '
        Me.menuNextJob.Index = 4
        Me.menuNextJob.Text = "&Next Job"
        '
        'menuPreviousJob
        '
        Me.menuPreviousJob.Index = 5
        Me.menuPreviousJob.Text = "&Previous Job"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 6
        Me.MenuItem3.Text = "-"
        '
        'mnuMainExit
        '
        Me.mnuMainExit.Index = 7
        Me.mnuMainExit.Text = "E&xit"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuChangeBrand, Me.mnuTooltipsEnabled})
        Me.MenuItem2.Text = "&Options"
        '
        'mnuChangeBrand
        '
        Me.mnuChangeBrand.Index = 0
        Me.mnuChangeBrand.Text = "Change &Brand"
        '
        'mnuTooltipsEnabled
        '
        Me.mnuTooltipsEnabled.Checked = True
        Me.mnuTooltipsEnabled.Index = 1
        Me.mnuTooltipsEnabled.Text = "Tooltips Enabled"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "&Help"
        '
        'menuAppParameters
        '
        Me.menuAppParameters.Index = -1
        Me.menuAppParameters.Text = ""
        '
        'mnuGuideLines
        '
        Me.mnuGuideLines.Index = -1
        Me.mnuGuideLines.Text = ""
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = -1
        Me.mnuAbout.Text = ""
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(744, 685)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(752, 740)
        Me.Menu = Me.mnuHotgasBypassDiagram
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comfort Cooling Piping Program"
        Me.TabControl1.ResumeLayout(False)
        Me.tabContractor.ResumeLayout(False)
        Me.tabContractor.PerformLayout()
        Me.tabCustomer.ResumeLayout(False)
        Me.tabCustomer.PerformLayout()
        Me.tabPiping.ResumeLayout(False)
        Me.tabPiping.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
