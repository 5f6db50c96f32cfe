Partial Class PipieSizeCalc
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PipieSizeCalc))
        Me.lblNominalTons = New System.Windows.Forms.Label
        Me.lblLiquidLine = New System.Windows.Forms.Label
        Me.lblHgbTotalCapcTons = New System.Windows.Forms.Label
        Me.lblSuctionLine = New System.Windows.Forms.Label
        Me.lblDischargeLine = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLiqSizeOD = New System.Windows.Forms.TextBox
        Me.txtLiqNominalTons = New System.Windows.Forms.TextBox
        Me.txtLiqEquivFt = New System.Windows.Forms.TextBox
        Me.txtLiqPipePressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtLiqStaticPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtLiqTotalPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtLiqVelocityfpmocityfpm = New System.Windows.Forms.TextBox
        Me.txtliqRefrigerantLineIbs = New System.Windows.Forms.TextBox
        Me.txtLiqMinSubcoolingDegF = New System.Windows.Forms.TextBox
        Me.btnLiqIncreaseSize = New System.Windows.Forms.Button
        Me.btnLiqDecreaseSize = New System.Windows.Forms.Button
        Me.lblLiqsuggestedSize = New System.Windows.Forms.Label
        Me.btnSucMinDecreaseSize = New System.Windows.Forms.Button
        Me.btnSucMinIncreaseSize = New System.Windows.Forms.Button
        Me.txtSucTotAddOil = New System.Windows.Forms.TextBox
        Me.txtSucTotEquivFt = New System.Windows.Forms.TextBox
        Me.lblMinCapTons = New System.Windows.Forms.Label
        Me.txtSucTotSizeOD = New System.Windows.Forms.TextBox
        Me.txtSucTotVelocityFpm = New System.Windows.Forms.TextBox
        Me.txtSucTotPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtSucTotLbsLine = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSucMinVelocityFullCapcityFpm = New System.Windows.Forms.TextBox
        Me.lblMinVelocityFpm = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtSucMinSizeOD = New System.Windows.Forms.TextBox
        Me.lblMinPressureDropPsi = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtSucMinVelocityFpm = New System.Windows.Forms.TextBox
        Me.lblMinSizeOd = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblAddoilToSystemOz = New System.Windows.Forms.Label
        Me.lblForSingleSuctionRiser = New System.Windows.Forms.Label
        Me.lblMinRiserFt = New System.Windows.Forms.Label
        Me.lblAddOilToSystem = New System.Windows.Forms.Label
        Me.lblSucSuggestedLine = New System.Windows.Forms.Label
        Me.lblSucMinSuggestedSize = New System.Windows.Forms.Label
        Me.txtSucMinRiserFt = New System.Windows.Forms.TextBox
        Me.txtSucMinCapcityTons = New System.Windows.Forms.TextBox
        Me.txtSucMinPressureDropPsi = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.btnSucTotDecreaseSize = New System.Windows.Forms.Button
        Me.btnSucTotIncreaseSize = New System.Windows.Forms.Button
        Me.txtSucTotGrossCapcityLoss = New System.Windows.Forms.TextBox
        Me.lblMinVelAtFullCapFpm = New System.Windows.Forms.Label
        Me.lblGrossCapLossBtuh = New System.Windows.Forms.Label
        Me.lblNetSuc = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSucTotalCapTons = New System.Windows.Forms.TextBox
        Me.txtDisTotalCapTons = New System.Windows.Forms.TextBox
        Me.txtDisTotAddOil = New System.Windows.Forms.TextBox
        Me.txtDisTotEquivFt = New System.Windows.Forms.TextBox
        Me.txtDisTotSizeOD = New System.Windows.Forms.TextBox
        Me.txtDisTotVelocityFpm = New System.Windows.Forms.TextBox
        Me.txtDisTotPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtDisTotLbsLine = New System.Windows.Forms.TextBox
        Me.lblHgbMaxVelocityFpm = New System.Windows.Forms.Label
        Me.lblHgbMaxPressureDropPsi = New System.Windows.Forms.Label
        Me.lblHgbMaxSizeOD = New System.Windows.Forms.Label
        Me.lblHgbMaxEquivFt = New System.Windows.Forms.Label
        Me.lblHgbOz = New System.Windows.Forms.Label
        Me.lblHgbAddOilToSystem = New System.Windows.Forms.Label
        Me.lblDisSuggestedLine = New System.Windows.Forms.Label
        Me.lblHgbMaxLbsLine = New System.Windows.Forms.Label
        Me.btnDisTotDecreaseSize = New System.Windows.Forms.Button
        Me.btnDisTotIncreaseSize = New System.Windows.Forms.Button
        Me.txtDisTotGrossCapcityLoss = New System.Windows.Forms.TextBox
        Me.lblNetHgb = New System.Windows.Forms.Label
        Me.btnDisMinDecreaseSize = New System.Windows.Forms.Button
        Me.btnDisMinIncreaseSize = New System.Windows.Forms.Button
        Me.lblHgbMinimumCapcTons = New System.Windows.Forms.Label
        Me.txtDisMinVelocityFullCapcityFpm = New System.Windows.Forms.TextBox
        Me.lblHgbMinVelocityFpm = New System.Windows.Forms.Label
        Me.txtDisMinSizeOD = New System.Windows.Forms.TextBox
        Me.lblHgbMinPressureDropPsi = New System.Windows.Forms.Label
        Me.txtDisMinVelocityFpm = New System.Windows.Forms.TextBox
        Me.lblHgbMinSizeOd = New System.Windows.Forms.Label
        Me.lblHgbForSingleSuctionRiser = New System.Windows.Forms.Label
        Me.lblHgbMinRiserFt = New System.Windows.Forms.Label
        Me.lblDisMinSuggestedLine = New System.Windows.Forms.Label
        Me.txtDisMinRiserFt = New System.Windows.Forms.TextBox
        Me.txtDisMinCapcityTons = New System.Windows.Forms.TextBox
        Me.txtDisMinPressureDropPsi = New System.Windows.Forms.TextBox
        Me.lblHgbVelocFullCapcFpm = New System.Windows.Forms.Label
        Me.lblSucGross = New System.Windows.Forms.Label
        Me.lblHgbGross = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuCalcRisers = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuHelp2 = New System.Windows.Forms.MenuItem
        Me.lblTotalAdditionalLineLength = New System.Windows.Forms.Label
        Me.lblTotalSystemCharge = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pbxDischargeLine = New System.Windows.Forms.PictureBox
        Me.lblTALLDisplay = New System.Windows.Forms.Label
        Me.lblTSCDisplay = New System.Windows.Forms.Label
        Me.btnWarnings = New System.Windows.Forms.Button
        Me.txtHgbTotalCapTons = New System.Windows.Forms.TextBox
        Me.lblHotGasBypass = New System.Windows.Forms.Label
        Me.txtHgbMinCapcityTons = New System.Windows.Forms.TextBox
        Me.txtHgbMinVelocityFullCapcityFpm = New System.Windows.Forms.TextBox
        Me.txtHgbTotSizeOD = New System.Windows.Forms.TextBox
        Me.txtHgbTotEquivFt = New System.Windows.Forms.TextBox
        Me.txtHgbTotPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtHgbTotVelocityFpm = New System.Windows.Forms.TextBox
        Me.txtHgbTotLbsLine = New System.Windows.Forms.TextBox
        Me.txtHgbMinSizeOD = New System.Windows.Forms.TextBox
        Me.txtHgbMinRiserFt = New System.Windows.Forms.TextBox
        Me.txtHgbMinPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtHgbMinVelocityFpm = New System.Windows.Forms.TextBox
        Me.lblHgbSuggestedLine = New System.Windows.Forms.Label
        Me.btnHgbTotIncreaseSize = New System.Windows.Forms.Button
        Me.btnHgbTotDecreaseSize = New System.Windows.Forms.Button
        Me.lblHgbMinSuggestedLine = New System.Windows.Forms.Label
        Me.btnHgbMinIncreaseSize = New System.Windows.Forms.Button
        Me.btnHgbMinDecreaseSize = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblTimer = New System.Windows.Forms.Label
        Me.btnAOR = New System.Windows.Forms.Button
        Me.lblTAROz = New System.Windows.Forms.Label
        Me.lblTSCOz = New System.Windows.Forms.Label
        Me.txtSucReducedPressureDropPsi = New System.Windows.Forms.TextBox
        Me.txtSucReducedVelocityFpm = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnDoubleSuctionRiser = New System.Windows.Forms.Button
        Me.lblTotalPDFullCapacity = New System.Windows.Forms.Label
        Me.txtTotalPDFullCapacity = New System.Windows.Forms.TextBox
        Me.lblverticalReduced = New System.Windows.Forms.Label
        Me.lblverticaltotal = New System.Windows.Forms.Label
        Me.txtPressureDropAtTotalCapacity = New System.Windows.Forms.TextBox
        Me.txtVerticalVelocityAtTotalCapacity = New System.Windows.Forms.TextBox
        Me.txtSucVertLbsLine = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxDischargeLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'lblNominalTons
        Me.lblNominalTons.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNominalTons.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblNominalTons.Location = New System.Drawing.Point(16, 24)
        Me.lblNominalTons.Name = "lblNominalTons"
        Me.lblNominalTons.Size = New System.Drawing.Size(128, 23)
        Me.lblNominalTons.TabIndex = 0
        Me.lblNominalTons.Text = "Nominal Tons:"
        'lblLiquidLine
        Me.lblLiquidLine.Font = New System.Drawing.Font("Verdana", 10.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiquidLine.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblLiquidLine.Location = New System.Drawing.Point(328, 24)
        Me.lblLiquidLine.Name = "lblLiquidLine"
        Me.lblLiquidLine.Size = New System.Drawing.Size(128, 23)
        Me.lblLiquidLine.TabIndex = 1
        Me.lblLiquidLine.Text = "LIQUID LINE"
        Me.lblLiquidLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        'lblHgbTotalCapcTons
        Me.lblHgbTotalCapcTons.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbTotalCapcTons.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbTotalCapcTons.Location = New System.Drawing.Point(16, 446)
        Me.lblHgbTotalCapcTons.Name = "lblHgbTotalCapcTons"
        Me.lblHgbTotalCapcTons.Size = New System.Drawing.Size(168, 23)
        Me.lblHgbTotalCapcTons.TabIndex = 3
        Me.lblHgbTotalCapcTons.Text = "Total Capacity Tons:"
        'lblSuctionLine
        Me.lblSuctionLine.Font = New System.Drawing.Font("Verdana", 10.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuctionLine.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSuctionLine.Location = New System.Drawing.Point(328, 184)
        Me.lblSuctionLine.Name = "lblSuctionLine"
        Me.lblSuctionLine.Size = New System.Drawing.Size(128, 23)
        Me.lblSuctionLine.TabIndex = 4
        Me.lblSuctionLine.Text = "SUCTION LINE"
        'lblDischargeLine
        Me.lblDischargeLine.Font = New System.Drawing.Font("Verdana", 10.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischargeLine.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblDischargeLine.Location = New System.Drawing.Point(312, 184)
        Me.lblDischargeLine.Name = "lblDischargeLine"
        Me.lblDischargeLine.Size = New System.Drawing.Size(152, 23)
        Me.lblDischargeLine.TabIndex = 5
        Me.lblDischargeLine.Text = "DISCHARGE LINE"
        'Label8
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(176, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 32)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Pipe Pressure Drop-psi"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label9
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(16, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Size O/D"
        'Label10
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(88, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 29)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Equivalent feet"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label11
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label11.Location = New System.Drawing.Point(280, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 32)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Static Pressure Drop-psi"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label12
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(392, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 32)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Total Pressure Drop-psi"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label13
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label13.Location = New System.Drawing.Point(496, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 32)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Velocity fpm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label14
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(560, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 32)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Refrigerant in Line-Ibs"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label15
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(648, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 40)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Minimum SubCooling-Deg F"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'txtLiqSizeOD
        Me.txtLiqSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqSizeOD.Location = New System.Drawing.Point(16, 96)
        Me.txtLiqSizeOD.Name = "txtLiqSizeOD"
        Me.txtLiqSizeOD.ReadOnly = True
        Me.txtLiqSizeOD.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqSizeOD.TabIndex = 16
        'txtLiqNominalTons
        Me.txtLiqNominalTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqNominalTons.Location = New System.Drawing.Point(144, 24)
        Me.txtLiqNominalTons.Name = "txtLiqNominalTons"
        Me.txtLiqNominalTons.ReadOnly = True
        Me.txtLiqNominalTons.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqNominalTons.TabIndex = 17
        'txtLiqEquivFt
        Me.txtLiqEquivFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqEquivFt.Location = New System.Drawing.Point(96, 96)
        Me.txtLiqEquivFt.Name = "txtLiqEquivFt"
        Me.txtLiqEquivFt.ReadOnly = True
        Me.txtLiqEquivFt.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqEquivFt.TabIndex = 18
        'txtLiqPipePressureDropPsi
        Me.txtLiqPipePressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqPipePressureDropPsi.Location = New System.Drawing.Point(184, 96)
        Me.txtLiqPipePressureDropPsi.Name = "txtLiqPipePressureDropPsi"
        Me.txtLiqPipePressureDropPsi.ReadOnly = True
        Me.txtLiqPipePressureDropPsi.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqPipePressureDropPsi.TabIndex = 19
        'txtLiqStaticPressureDropPsi
        Me.txtLiqStaticPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqStaticPressureDropPsi.Location = New System.Drawing.Point(288, 96)
        Me.txtLiqStaticPressureDropPsi.Name = "txtLiqStaticPressureDropPsi"
        Me.txtLiqStaticPressureDropPsi.ReadOnly = True
        Me.txtLiqStaticPressureDropPsi.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqStaticPressureDropPsi.TabIndex = 20
        'txtLiqTotalPressureDropPsi
        Me.txtLiqTotalPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqTotalPressureDropPsi.Location = New System.Drawing.Point(400, 96)
        Me.txtLiqTotalPressureDropPsi.Name = "txtLiqTotalPressureDropPsi"
        Me.txtLiqTotalPressureDropPsi.ReadOnly = True
        Me.txtLiqTotalPressureDropPsi.Size = New System.Drawing.Size(72, 20)
        Me.txtLiqTotalPressureDropPsi.TabIndex = 21
        'txtLiqVelocityfpmocityfpm
        Me.txtLiqVelocityfpmocityfpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqVelocityfpmocityfpm.Location = New System.Drawing.Point(496, 96)
        Me.txtLiqVelocityfpmocityfpm.Name = "txtLiqVelocityfpmocityfpm"
        Me.txtLiqVelocityfpmocityfpm.ReadOnly = True
        Me.txtLiqVelocityfpmocityfpm.Size = New System.Drawing.Size(56, 20)
        Me.txtLiqVelocityfpmocityfpm.TabIndex = 22
        'txtliqRefrigerantLineIbs
        Me.txtliqRefrigerantLineIbs.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtliqRefrigerantLineIbs.Location = New System.Drawing.Point(576, 96)
        Me.txtliqRefrigerantLineIbs.Name = "txtliqRefrigerantLineIbs"
        Me.txtliqRefrigerantLineIbs.ReadOnly = True
        Me.txtliqRefrigerantLineIbs.Size = New System.Drawing.Size(56, 20)
        Me.txtliqRefrigerantLineIbs.TabIndex = 23
        'txtLiqMinSubcoolingDegF
        Me.txtLiqMinSubcoolingDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtLiqMinSubcoolingDegF.Location = New System.Drawing.Point(680, 96)
        Me.txtLiqMinSubcoolingDegF.Name = "txtLiqMinSubcoolingDegF"
        Me.txtLiqMinSubcoolingDegF.ReadOnly = True
        Me.txtLiqMinSubcoolingDegF.Size = New System.Drawing.Size(56, 20)
        Me.txtLiqMinSubcoolingDegF.TabIndex = 24
        'btnLiqIncreaseSize
        Me.btnLiqIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnLiqIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiqIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnLiqIncreaseSize.Location = New System.Drawing.Point(259, 128)
        Me.btnLiqIncreaseSize.Name = "btnLiqIncreaseSize"
        Me.btnLiqIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnLiqIncreaseSize.TabIndex = 0
        Me.btnLiqIncreaseSize.Text = "Increase Size"
        Me.btnLiqIncreaseSize.UseVisualStyleBackColor = False
        'btnLiqDecreaseSize
        Me.btnLiqDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnLiqDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiqDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnLiqDecreaseSize.Location = New System.Drawing.Point(424, 128)
        Me.btnLiqDecreaseSize.Name = "btnLiqDecreaseSize"
        Me.btnLiqDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnLiqDecreaseSize.TabIndex = 1
        Me.btnLiqDecreaseSize.Text = "Decrease Size"
        Me.btnLiqDecreaseSize.UseVisualStyleBackColor = False
        'lblLiqsuggestedSize
        Me.lblLiqsuggestedSize.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiqsuggestedSize.ForeColor = System.Drawing.Color.Yellow
        Me.lblLiqsuggestedSize.Location = New System.Drawing.Point(16, 128)
        Me.lblLiqsuggestedSize.Name = "lblLiqsuggestedSize"
        Me.lblLiqsuggestedSize.Size = New System.Drawing.Size(72, 24)
        Me.lblLiqsuggestedSize.TabIndex = 42
        Me.lblLiqsuggestedSize.Text = "Program Selection"
        Me.lblLiqsuggestedSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLiqsuggestedSize.Visible = False
        'btnSucMinDecreaseSize
        Me.btnSucMinDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnSucMinDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSucMinDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSucMinDecreaseSize.Location = New System.Drawing.Point(636, 362)
        Me.btnSucMinDecreaseSize.Name = "btnSucMinDecreaseSize"
        Me.btnSucMinDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnSucMinDecreaseSize.TabIndex = 5
        Me.btnSucMinDecreaseSize.Text = "Decrease Size"
        Me.btnSucMinDecreaseSize.UseVisualStyleBackColor = False
        'btnSucMinIncreaseSize
        Me.btnSucMinIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnSucMinIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSucMinIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSucMinIncreaseSize.Location = New System.Drawing.Point(492, 364)
        Me.btnSucMinIncreaseSize.Name = "btnSucMinIncreaseSize"
        Me.btnSucMinIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnSucMinIncreaseSize.TabIndex = 4
        Me.btnSucMinIncreaseSize.Text = "Increase Size"
        Me.btnSucMinIncreaseSize.UseVisualStyleBackColor = False
        'txtSucTotAddOil
        Me.txtSucTotAddOil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotAddOil.Location = New System.Drawing.Point(84, 231)
        Me.txtSucTotAddOil.Name = "txtSucTotAddOil"
        Me.txtSucTotAddOil.ReadOnly = True
        Me.txtSucTotAddOil.Size = New System.Drawing.Size(40, 20)
        Me.txtSucTotAddOil.TabIndex = 50
        'txtSucTotEquivFt
        Me.txtSucTotEquivFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotEquivFt.Location = New System.Drawing.Point(84, 331)
        Me.txtSucTotEquivFt.Name = "txtSucTotEquivFt"
        Me.txtSucTotEquivFt.ReadOnly = True
        Me.txtSucTotEquivFt.Size = New System.Drawing.Size(48, 20)
        Me.txtSucTotEquivFt.TabIndex = 55
        'lblMinCapTons
        Me.lblMinCapTons.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinCapTons.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinCapTons.Location = New System.Drawing.Point(16, 205)
        Me.lblMinCapTons.Name = "lblMinCapTons"
        Me.lblMinCapTons.Size = New System.Drawing.Size(200, 23)
        Me.lblMinCapTons.TabIndex = 6
        Me.lblMinCapTons.Text = "Minimum Capacity - Tons:"
        'txtSucTotSizeOD
        Me.txtSucTotSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotSizeOD.Location = New System.Drawing.Point(14, 331)
        Me.txtSucTotSizeOD.Name = "txtSucTotSizeOD"
        Me.txtSucTotSizeOD.ReadOnly = True
        Me.txtSucTotSizeOD.Size = New System.Drawing.Size(64, 20)
        Me.txtSucTotSizeOD.TabIndex = 54
        'txtSucTotVelocityFpm
        Me.txtSucTotVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotVelocityFpm.Location = New System.Drawing.Point(275, 305)
        Me.txtSucTotVelocityFpm.Name = "txtSucTotVelocityFpm"
        Me.txtSucTotVelocityFpm.ReadOnly = True
        Me.txtSucTotVelocityFpm.Size = New System.Drawing.Size(64, 20)
        Me.txtSucTotVelocityFpm.TabIndex = 57
        'txtSucTotPressureDropPsi
        Me.txtSucTotPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotPressureDropPsi.Location = New System.Drawing.Point(212, 308)
        Me.txtSucTotPressureDropPsi.Name = "txtSucTotPressureDropPsi"
        Me.txtSucTotPressureDropPsi.ReadOnly = True
        Me.txtSucTotPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtSucTotPressureDropPsi.TabIndex = 56
        'txtSucTotLbsLine
        Me.txtSucTotLbsLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotLbsLine.Location = New System.Drawing.Point(345, 331)
        Me.txtSucTotLbsLine.Name = "txtSucTotLbsLine"
        Me.txtSucTotLbsLine.ReadOnly = True
        Me.txtSucTotLbsLine.Size = New System.Drawing.Size(32, 20)
        Me.txtSucTotLbsLine.TabIndex = 58
        'Label33
        Me.Label33.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label33.Location = New System.Drawing.Point(275, 273)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 29)
        Me.Label33.TabIndex = 34
        Me.Label33.Text = "Velocity-fpm"
        'txtSucMinVelocityFullCapcityFpm
        Me.txtSucMinVelocityFullCapcityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinVelocityFullCapcityFpm.Location = New System.Drawing.Point(448, 187)
        Me.txtSucMinVelocityFullCapcityFpm.Name = "txtSucMinVelocityFullCapcityFpm"
        Me.txtSucMinVelocityFullCapcityFpm.ReadOnly = True
        Me.txtSucMinVelocityFullCapcityFpm.Size = New System.Drawing.Size(40, 20)
        Me.txtSucMinVelocityFullCapcityFpm.TabIndex = 53
        Me.txtSucMinVelocityFullCapcityFpm.Visible = False
        'lblMinVelocityFpm
        Me.lblMinVelocityFpm.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinVelocityFpm.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinVelocityFpm.Location = New System.Drawing.Point(661, 264)
        Me.lblMinVelocityFpm.Name = "lblMinVelocityFpm"
        Me.lblMinVelocityFpm.Size = New System.Drawing.Size(56, 32)
        Me.lblMinVelocityFpm.TabIndex = 39
        Me.lblMinVelocityFpm.Text = "Velocity-fpm"
        'Label35
        Me.Label35.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label35.Location = New System.Drawing.Point(209, 274)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(64, 32)
        Me.Label35.TabIndex = 33
        Me.Label35.Text = "Pressure Drop-psi"
        'txtSucMinSizeOD
        Me.txtSucMinSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinSizeOD.Location = New System.Drawing.Point(395, 331)
        Me.txtSucMinSizeOD.Name = "txtSucMinSizeOD"
        Me.txtSucMinSizeOD.ReadOnly = True
        Me.txtSucMinSizeOD.Size = New System.Drawing.Size(56, 20)
        Me.txtSucMinSizeOD.TabIndex = 59
        'lblMinPressureDropPsi
        Me.lblMinPressureDropPsi.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinPressureDropPsi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinPressureDropPsi.Location = New System.Drawing.Point(597, 264)
        Me.lblMinPressureDropPsi.Name = "lblMinPressureDropPsi"
        Me.lblMinPressureDropPsi.Size = New System.Drawing.Size(64, 32)
        Me.lblMinPressureDropPsi.TabIndex = 38
        Me.lblMinPressureDropPsi.Text = "Pressure Drop-psi"
        'Label37
        Me.Label37.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label37.Location = New System.Drawing.Point(14, 314)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = "Size O/D"
        'txtSucMinVelocityFpm
        Me.txtSucMinVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinVelocityFpm.Location = New System.Drawing.Point(653, 330)
        Me.txtSucMinVelocityFpm.Name = "txtSucMinVelocityFpm"
        Me.txtSucMinVelocityFpm.ReadOnly = True
        Me.txtSucMinVelocityFpm.Size = New System.Drawing.Size(72, 20)
        Me.txtSucMinVelocityFpm.TabIndex = 62
        'lblMinSizeOd
        Me.lblMinSizeOd.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinSizeOd.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinSizeOd.Location = New System.Drawing.Point(397, 312)
        Me.lblMinSizeOd.Name = "lblMinSizeOd"
        Me.lblMinSizeOd.Size = New System.Drawing.Size(59, 16)
        Me.lblMinSizeOd.TabIndex = 36
        Me.lblMinSizeOd.Text = "Size 0/D"
        'Label39
        Me.Label39.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label39.Location = New System.Drawing.Point(81, 314)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 32
        Me.Label39.Text = "Equiv. ft."
        'lblAddoilToSystemOz
        Me.lblAddoilToSystemOz.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddoilToSystemOz.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddoilToSystemOz.Location = New System.Drawing.Point(130, 228)
        Me.lblAddoilToSystemOz.Name = "lblAddoilToSystemOz"
        Me.lblAddoilToSystemOz.Size = New System.Drawing.Size(24, 16)
        Me.lblAddoilToSystemOz.TabIndex = 28
        Me.lblAddoilToSystemOz.Text = "oz."
        Me.lblAddoilToSystemOz.Visible = False
        'lblForSingleSuctionRiser
        Me.lblForSingleSuctionRiser.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForSingleSuctionRiser.ForeColor = System.Drawing.Color.Yellow
        Me.lblForSingleSuctionRiser.Location = New System.Drawing.Point(397, 249)
        Me.lblForSingleSuctionRiser.Name = "lblForSingleSuctionRiser"
        Me.lblForSingleSuctionRiser.Size = New System.Drawing.Size(160, 16)
        Me.lblForSingleSuctionRiser.TabIndex = 41
        Me.lblForSingleSuctionRiser.Text = "[Vertical Riser Section]"
        'lblMinRiserFt
        Me.lblMinRiserFt.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinRiserFt.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinRiserFt.Location = New System.Drawing.Point(460, 312)
        Me.lblMinRiserFt.Name = "lblMinRiserFt"
        Me.lblMinRiserFt.Size = New System.Drawing.Size(59, 16)
        Me.lblMinRiserFt.TabIndex = 37
        Me.lblMinRiserFt.Text = "Riser ft."
        'lblAddOilToSystem
        Me.lblAddOilToSystem.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddOilToSystem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAddOilToSystem.Location = New System.Drawing.Point(16, 231)
        Me.lblAddOilToSystem.Name = "lblAddOilToSystem"
        Me.lblAddOilToSystem.Size = New System.Drawing.Size(120, 16)
        Me.lblAddOilToSystem.TabIndex = 27
        Me.lblAddOilToSystem.Text = "Add oil to System:"
        Me.lblAddOilToSystem.Visible = False
        'lblSucSuggestedLine
        Me.lblSucSuggestedLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSucSuggestedLine.ForeColor = System.Drawing.Color.Yellow
        Me.lblSucSuggestedLine.Location = New System.Drawing.Point(14, 363)
        Me.lblSucSuggestedLine.Name = "lblSucSuggestedLine"
        Me.lblSucSuggestedLine.Size = New System.Drawing.Size(72, 24)
        Me.lblSucSuggestedLine.TabIndex = 43
        Me.lblSucSuggestedLine.Text = "Program Selection"
        Me.lblSucSuggestedLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSucSuggestedLine.Visible = False
        'lblSucMinSuggestedSize
        Me.lblSucMinSuggestedSize.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSucMinSuggestedSize.ForeColor = System.Drawing.Color.Yellow
        Me.lblSucMinSuggestedSize.Location = New System.Drawing.Point(401, 361)
        Me.lblSucMinSuggestedSize.Name = "lblSucMinSuggestedSize"
        Me.lblSucMinSuggestedSize.Size = New System.Drawing.Size(72, 24)
        Me.lblSucMinSuggestedSize.TabIndex = 44
        Me.lblSucMinSuggestedSize.Text = "Program Selection"
        Me.lblSucMinSuggestedSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSucMinSuggestedSize.Visible = False
        'txtSucMinRiserFt
        Me.txtSucMinRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinRiserFt.Location = New System.Drawing.Point(460, 331)
        Me.txtSucMinRiserFt.Name = "txtSucMinRiserFt"
        Me.txtSucMinRiserFt.ReadOnly = True
        Me.txtSucMinRiserFt.Size = New System.Drawing.Size(48, 20)
        Me.txtSucMinRiserFt.TabIndex = 60
        'txtSucMinCapcityTons
        Me.txtSucMinCapcityTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinCapcityTons.Location = New System.Drawing.Point(192, 205)
        Me.txtSucMinCapcityTons.Name = "txtSucMinCapcityTons"
        Me.txtSucMinCapcityTons.ReadOnly = True
        Me.txtSucMinCapcityTons.Size = New System.Drawing.Size(40, 20)
        Me.txtSucMinCapcityTons.TabIndex = 52
        'txtSucMinPressureDropPsi
        Me.txtSucMinPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucMinPressureDropPsi.Location = New System.Drawing.Point(592, 330)
        Me.txtSucMinPressureDropPsi.Name = "txtSucMinPressureDropPsi"
        Me.txtSucMinPressureDropPsi.ReadOnly = True
        Me.txtSucMinPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtSucMinPressureDropPsi.TabIndex = 61
        'Label46
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label46.Location = New System.Drawing.Point(345, 296)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 32)
        Me.Label46.TabIndex = 35
        Me.Label46.Text = "Lbs-Line"
        'btnSucTotDecreaseSize
        Me.btnSucTotDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnSucTotDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSucTotDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSucTotDecreaseSize.Location = New System.Drawing.Point(240, 362)
        Me.btnSucTotDecreaseSize.Name = "btnSucTotDecreaseSize"
        Me.btnSucTotDecreaseSize.Size = New System.Drawing.Size(120, 25)
        Me.btnSucTotDecreaseSize.TabIndex = 3
        Me.btnSucTotDecreaseSize.Text = "Decrease Size"
        Me.btnSucTotDecreaseSize.UseVisualStyleBackColor = False
        'btnSucTotIncreaseSize
        Me.btnSucTotIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnSucTotIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSucTotIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnSucTotIncreaseSize.Location = New System.Drawing.Point(112, 363)
        Me.btnSucTotIncreaseSize.Name = "btnSucTotIncreaseSize"
        Me.btnSucTotIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnSucTotIncreaseSize.TabIndex = 2
        Me.btnSucTotIncreaseSize.Text = "Increase Size"
        Me.btnSucTotIncreaseSize.UseVisualStyleBackColor = False
        'txtSucTotGrossCapcityLoss
        Me.txtSucTotGrossCapcityLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotGrossCapcityLoss.Location = New System.Drawing.Point(672, 184)
        Me.txtSucTotGrossCapcityLoss.Name = "txtSucTotGrossCapcityLoss"
        Me.txtSucTotGrossCapcityLoss.ReadOnly = True
        Me.txtSucTotGrossCapcityLoss.Size = New System.Drawing.Size(72, 20)
        Me.txtSucTotGrossCapcityLoss.TabIndex = 51
        'lblMinVelAtFullCapFpm
        Me.lblMinVelAtFullCapFpm.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinVelAtFullCapFpm.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblMinVelAtFullCapFpm.Location = New System.Drawing.Point(512, 231)
        Me.lblMinVelAtFullCapFpm.Name = "lblMinVelAtFullCapFpm"
        Me.lblMinVelAtFullCapFpm.Size = New System.Drawing.Size(188, 16)
        Me.lblMinVelAtFullCapFpm.TabIndex = 30
        Me.lblMinVelAtFullCapFpm.Text = "Velocity at Full Capacity-fpm:"
        Me.lblMinVelAtFullCapFpm.Visible = False
        'lblGrossCapLossBtuh
        Me.lblGrossCapLossBtuh.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossCapLossBtuh.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblGrossCapLossBtuh.Location = New System.Drawing.Point(489, 188)
        Me.lblGrossCapLossBtuh.Name = "lblGrossCapLossBtuh"
        Me.lblGrossCapLossBtuh.Size = New System.Drawing.Size(180, 16)
        Me.lblGrossCapLossBtuh.TabIndex = 29
        Me.lblGrossCapLossBtuh.Text = "Gross Capacity Loss-btuh:"
        'lblNetSuc
        Me.lblNetSuc.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetSuc.ForeColor = System.Drawing.Color.Yellow
        Me.lblNetSuc.Location = New System.Drawing.Point(17, 254)
        Me.lblNetSuc.Name = "lblNetSuc"
        Me.lblNetSuc.Size = New System.Drawing.Size(128, 16)
        Me.lblNetSuc.TabIndex = 40
        Me.lblNetSuc.Text = "Horizontal Section"
        'Label1
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(16, 184)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 20)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Total Capacity Tons:"
        'txtSucTotalCapTons
        Me.txtSucTotalCapTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucTotalCapTons.Location = New System.Drawing.Point(184, 184)
        Me.txtSucTotalCapTons.Name = "txtSucTotalCapTons"
        Me.txtSucTotalCapTons.ReadOnly = True
        Me.txtSucTotalCapTons.Size = New System.Drawing.Size(48, 20)
        Me.txtSucTotalCapTons.TabIndex = 64
        'txtDisTotalCapTons
        Me.txtDisTotalCapTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotalCapTons.Location = New System.Drawing.Point(184, 184)
        Me.txtDisTotalCapTons.Name = "txtDisTotalCapTons"
        Me.txtDisTotalCapTons.ReadOnly = True
        Me.txtDisTotalCapTons.Size = New System.Drawing.Size(48, 20)
        Me.txtDisTotalCapTons.TabIndex = 85
        'txtDisTotAddOil
        Me.txtDisTotAddOil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotAddOil.Location = New System.Drawing.Point(84, 231)
        Me.txtDisTotAddOil.Name = "txtDisTotAddOil"
        Me.txtDisTotAddOil.ReadOnly = True
        Me.txtDisTotAddOil.Size = New System.Drawing.Size(40, 20)
        Me.txtDisTotAddOil.TabIndex = 77
        Me.txtDisTotAddOil.Visible = False
        'txtDisTotEquivFt
        Me.txtDisTotEquivFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotEquivFt.Location = New System.Drawing.Point(87, 302)
        Me.txtDisTotEquivFt.Name = "txtDisTotEquivFt"
        Me.txtDisTotEquivFt.ReadOnly = True
        Me.txtDisTotEquivFt.Size = New System.Drawing.Size(48, 20)
        Me.txtDisTotEquivFt.TabIndex = 80
        'txtDisTotSizeOD
        Me.txtDisTotSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotSizeOD.Location = New System.Drawing.Point(37, 286)
        Me.txtDisTotSizeOD.Name = "txtDisTotSizeOD"
        Me.txtDisTotSizeOD.ReadOnly = True
        Me.txtDisTotSizeOD.Size = New System.Drawing.Size(64, 20)
        Me.txtDisTotSizeOD.TabIndex = 79
        'txtDisTotVelocityFpm
        Me.txtDisTotVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotVelocityFpm.Location = New System.Drawing.Point(275, 262)
        Me.txtDisTotVelocityFpm.Name = "txtDisTotVelocityFpm"
        Me.txtDisTotVelocityFpm.ReadOnly = True
        Me.txtDisTotVelocityFpm.Size = New System.Drawing.Size(64, 20)
        Me.txtDisTotVelocityFpm.TabIndex = 82
        'txtDisTotPressureDropPsi
        Me.txtDisTotPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotPressureDropPsi.Location = New System.Drawing.Point(212, 294)
        Me.txtDisTotPressureDropPsi.Name = "txtDisTotPressureDropPsi"
        Me.txtDisTotPressureDropPsi.ReadOnly = True
        Me.txtDisTotPressureDropPsi.Size = New System.Drawing.Size(55, 20)
        Me.txtDisTotPressureDropPsi.TabIndex = 81
        'txtDisTotLbsLine
        Me.txtDisTotLbsLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotLbsLine.Location = New System.Drawing.Point(259, 245)
        Me.txtDisTotLbsLine.Name = "txtDisTotLbsLine"
        Me.txtDisTotLbsLine.ReadOnly = True
        Me.txtDisTotLbsLine.Size = New System.Drawing.Size(32, 20)
        Me.txtDisTotLbsLine.TabIndex = 83
        'lblHgbMaxVelocityFpm
        Me.lblHgbMaxVelocityFpm.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMaxVelocityFpm.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMaxVelocityFpm.Location = New System.Drawing.Point(240, 526)
        Me.lblHgbMaxVelocityFpm.Name = "lblHgbMaxVelocityFpm"
        Me.lblHgbMaxVelocityFpm.Size = New System.Drawing.Size(88, 16)
        Me.lblHgbMaxVelocityFpm.TabIndex = 71
        Me.lblHgbMaxVelocityFpm.Text = "Velocity-fpm"
        'lblHgbMaxPressureDropPsi
        Me.lblHgbMaxPressureDropPsi.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMaxPressureDropPsi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMaxPressureDropPsi.Location = New System.Drawing.Point(168, 526)
        Me.lblHgbMaxPressureDropPsi.Name = "lblHgbMaxPressureDropPsi"
        Me.lblHgbMaxPressureDropPsi.Size = New System.Drawing.Size(64, 32)
        Me.lblHgbMaxPressureDropPsi.TabIndex = 70
        Me.lblHgbMaxPressureDropPsi.Text = "Pressure Drop-psi"
        'lblHgbMaxSizeOD
        Me.lblHgbMaxSizeOD.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMaxSizeOD.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMaxSizeOD.Location = New System.Drawing.Point(16, 526)
        Me.lblHgbMaxSizeOD.Name = "lblHgbMaxSizeOD"
        Me.lblHgbMaxSizeOD.Size = New System.Drawing.Size(64, 16)
        Me.lblHgbMaxSizeOD.TabIndex = 68
        Me.lblHgbMaxSizeOD.Text = "Size 0/D"
        'lblHgbMaxEquivFt
        Me.lblHgbMaxEquivFt.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMaxEquivFt.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMaxEquivFt.Location = New System.Drawing.Point(96, 526)
        Me.lblHgbMaxEquivFt.Name = "lblHgbMaxEquivFt"
        Me.lblHgbMaxEquivFt.Size = New System.Drawing.Size(64, 16)
        Me.lblHgbMaxEquivFt.TabIndex = 69
        Me.lblHgbMaxEquivFt.Text = "Equiv. ft."
        'lblHgbOz
        Me.lblHgbOz.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbOz.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbOz.Location = New System.Drawing.Point(192, 478)
        Me.lblHgbOz.Name = "lblHgbOz"
        Me.lblHgbOz.Size = New System.Drawing.Size(24, 16)
        Me.lblHgbOz.TabIndex = 66
        Me.lblHgbOz.Text = "oz."
        Me.lblHgbOz.Visible = False
        'lblHgbAddOilToSystem
        Me.lblHgbAddOilToSystem.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbAddOilToSystem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbAddOilToSystem.Location = New System.Drawing.Point(16, 478)
        Me.lblHgbAddOilToSystem.Name = "lblHgbAddOilToSystem"
        Me.lblHgbAddOilToSystem.Size = New System.Drawing.Size(120, 16)
        Me.lblHgbAddOilToSystem.TabIndex = 65
        Me.lblHgbAddOilToSystem.Text = "Add oil to System:"
        Me.lblHgbAddOilToSystem.Visible = False
        'lblDisSuggestedLine
        Me.lblDisSuggestedLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisSuggestedLine.ForeColor = System.Drawing.Color.Yellow
        Me.lblDisSuggestedLine.Location = New System.Drawing.Point(82, 273)
        Me.lblDisSuggestedLine.Name = "lblDisSuggestedLine"
        Me.lblDisSuggestedLine.Size = New System.Drawing.Size(72, 24)
        Me.lblDisSuggestedLine.TabIndex = 74
        Me.lblDisSuggestedLine.Text = "Program Selection"
        Me.lblDisSuggestedLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisSuggestedLine.Visible = False
        'lblHgbMaxLbsLine
        Me.lblHgbMaxLbsLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMaxLbsLine.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMaxLbsLine.Location = New System.Drawing.Point(336, 526)
        Me.lblHgbMaxLbsLine.Name = "lblHgbMaxLbsLine"
        Me.lblHgbMaxLbsLine.Size = New System.Drawing.Size(32, 32)
        Me.lblHgbMaxLbsLine.TabIndex = 72
        Me.lblHgbMaxLbsLine.Text = "Lbs-Line"
        'btnDisTotDecreaseSize
        Me.btnDisTotDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisTotDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisTotDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDisTotDecreaseSize.Location = New System.Drawing.Point(240, 363)
        Me.btnDisTotDecreaseSize.Name = "btnDisTotDecreaseSize"
        Me.btnDisTotDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnDisTotDecreaseSize.TabIndex = 7
        Me.btnDisTotDecreaseSize.Text = "Decrease Size"
        Me.btnDisTotDecreaseSize.UseVisualStyleBackColor = False
        'btnDisTotIncreaseSize
        Me.btnDisTotIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisTotIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisTotIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDisTotIncreaseSize.Location = New System.Drawing.Point(112, 362)
        Me.btnDisTotIncreaseSize.Name = "btnDisTotIncreaseSize"
        Me.btnDisTotIncreaseSize.Size = New System.Drawing.Size(120, 25)
        Me.btnDisTotIncreaseSize.TabIndex = 6
        Me.btnDisTotIncreaseSize.Text = "Increase Size"
        Me.btnDisTotIncreaseSize.UseVisualStyleBackColor = False
        'txtDisTotGrossCapcityLoss
        Me.txtDisTotGrossCapcityLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisTotGrossCapcityLoss.Location = New System.Drawing.Point(664, 245)
        Me.txtDisTotGrossCapcityLoss.Name = "txtDisTotGrossCapcityLoss"
        Me.txtDisTotGrossCapcityLoss.ReadOnly = True
        Me.txtDisTotGrossCapcityLoss.Size = New System.Drawing.Size(72, 20)
        Me.txtDisTotGrossCapcityLoss.TabIndex = 78
        Me.txtDisTotGrossCapcityLoss.Visible = False
        'lblNetHgb
        Me.lblNetHgb.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetHgb.ForeColor = System.Drawing.Color.Yellow
        Me.lblNetHgb.Location = New System.Drawing.Point(16, 502)
        Me.lblNetHgb.Name = "lblNetHgb"
        Me.lblNetHgb.Size = New System.Drawing.Size(128, 16)
        Me.lblNetHgb.TabIndex = 73
        Me.lblNetHgb.Text = "Horizontal Section"
        'btnDisMinDecreaseSize
        Me.btnDisMinDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisMinDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisMinDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDisMinDecreaseSize.Location = New System.Drawing.Point(637, 364)
        Me.btnDisMinDecreaseSize.Name = "btnDisMinDecreaseSize"
        Me.btnDisMinDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnDisMinDecreaseSize.TabIndex = 9
        Me.btnDisMinDecreaseSize.Text = "Decrease Size"
        Me.btnDisMinDecreaseSize.UseVisualStyleBackColor = False
        'btnDisMinIncreaseSize
        Me.btnDisMinIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnDisMinIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisMinIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDisMinIncreaseSize.Location = New System.Drawing.Point(492, 364)
        Me.btnDisMinIncreaseSize.Name = "btnDisMinIncreaseSize"
        Me.btnDisMinIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnDisMinIncreaseSize.TabIndex = 8
        Me.btnDisMinIncreaseSize.Text = "Increase Size"
        Me.btnDisMinIncreaseSize.UseVisualStyleBackColor = False
        'lblHgbMinimumCapcTons
        Me.lblHgbMinimumCapcTons.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinimumCapcTons.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMinimumCapcTons.Location = New System.Drawing.Point(504, 446)
        Me.lblHgbMinimumCapcTons.Name = "lblHgbMinimumCapcTons"
        Me.lblHgbMinimumCapcTons.Size = New System.Drawing.Size(200, 23)
        Me.lblHgbMinimumCapcTons.TabIndex = 86
        Me.lblHgbMinimumCapcTons.Text = "Minimum Capacity - Tons:"
        'txtDisMinVelocityFullCapcityFpm
        Me.txtDisMinVelocityFullCapcityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinVelocityFullCapcityFpm.Location = New System.Drawing.Point(704, 229)
        Me.txtDisMinVelocityFullCapcityFpm.Name = "txtDisMinVelocityFullCapcityFpm"
        Me.txtDisMinVelocityFullCapcityFpm.ReadOnly = True
        Me.txtDisMinVelocityFullCapcityFpm.Size = New System.Drawing.Size(40, 20)
        Me.txtDisMinVelocityFullCapcityFpm.TabIndex = 97
        Me.txtDisMinVelocityFullCapcityFpm.Visible = False
        'lblHgbMinVelocityFpm
        Me.lblHgbMinVelocityFpm.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinVelocityFpm.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMinVelocityFpm.Location = New System.Drawing.Point(664, 526)
        Me.lblHgbMinVelocityFpm.Name = "lblHgbMinVelocityFpm"
        Me.lblHgbMinVelocityFpm.Size = New System.Drawing.Size(88, 16)
        Me.lblHgbMinVelocityFpm.TabIndex = 91
        Me.lblHgbMinVelocityFpm.Text = "Velocity-fpm"
        'txtDisMinSizeOD
        Me.txtDisMinSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinSizeOD.Location = New System.Drawing.Point(417, 289)
        Me.txtDisMinSizeOD.Name = "txtDisMinSizeOD"
        Me.txtDisMinSizeOD.ReadOnly = True
        Me.txtDisMinSizeOD.Size = New System.Drawing.Size(56, 20)
        Me.txtDisMinSizeOD.TabIndex = 98
        'lblHgbMinPressureDropPsi
        Me.lblHgbMinPressureDropPsi.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinPressureDropPsi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMinPressureDropPsi.Location = New System.Drawing.Point(576, 526)
        Me.lblHgbMinPressureDropPsi.Name = "lblHgbMinPressureDropPsi"
        Me.lblHgbMinPressureDropPsi.Size = New System.Drawing.Size(64, 32)
        Me.lblHgbMinPressureDropPsi.TabIndex = 90
        Me.lblHgbMinPressureDropPsi.Text = "Pressure Drop-psi"
        'txtDisMinVelocityFpm
        Me.txtDisMinVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinVelocityFpm.Location = New System.Drawing.Point(654, 312)
        Me.txtDisMinVelocityFpm.Name = "txtDisMinVelocityFpm"
        Me.txtDisMinVelocityFpm.ReadOnly = True
        Me.txtDisMinVelocityFpm.Size = New System.Drawing.Size(72, 20)
        Me.txtDisMinVelocityFpm.TabIndex = 101
        'lblHgbMinSizeOd
        Me.lblHgbMinSizeOd.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinSizeOd.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMinSizeOd.Location = New System.Drawing.Point(424, 526)
        Me.lblHgbMinSizeOd.Name = "lblHgbMinSizeOd"
        Me.lblHgbMinSizeOd.Size = New System.Drawing.Size(64, 16)
        Me.lblHgbMinSizeOd.TabIndex = 88
        Me.lblHgbMinSizeOd.Text = "Size 0/D"
        'lblHgbForSingleSuctionRiser
        Me.lblHgbForSingleSuctionRiser.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbForSingleSuctionRiser.ForeColor = System.Drawing.Color.Yellow
        Me.lblHgbForSingleSuctionRiser.Location = New System.Drawing.Point(520, 502)
        Me.lblHgbForSingleSuctionRiser.Name = "lblHgbForSingleSuctionRiser"
        Me.lblHgbForSingleSuctionRiser.Size = New System.Drawing.Size(160, 16)
        Me.lblHgbForSingleSuctionRiser.TabIndex = 92
        Me.lblHgbForSingleSuctionRiser.Text = "[Vertical Riser Section]"
        'lblHgbMinRiserFt
        Me.lblHgbMinRiserFt.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinRiserFt.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbMinRiserFt.Location = New System.Drawing.Point(504, 526)
        Me.lblHgbMinRiserFt.Name = "lblHgbMinRiserFt"
        Me.lblHgbMinRiserFt.Size = New System.Drawing.Size(64, 16)
        Me.lblHgbMinRiserFt.TabIndex = 89
        Me.lblHgbMinRiserFt.Text = "Riser ft."
        'lblDisMinSuggestedLine
        Me.lblDisMinSuggestedLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisMinSuggestedLine.ForeColor = System.Drawing.Color.Yellow
        Me.lblDisMinSuggestedLine.Location = New System.Drawing.Point(401, 285)
        Me.lblDisMinSuggestedLine.Name = "lblDisMinSuggestedLine"
        Me.lblDisMinSuggestedLine.Size = New System.Drawing.Size(72, 24)
        Me.lblDisMinSuggestedLine.TabIndex = 93
        Me.lblDisMinSuggestedLine.Text = "Program Selection"
        Me.lblDisMinSuggestedLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblDisMinSuggestedLine.Visible = False
        'txtDisMinRiserFt
        Me.txtDisMinRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinRiserFt.Location = New System.Drawing.Point(460, 330)
        Me.txtDisMinRiserFt.Name = "txtDisMinRiserFt"
        Me.txtDisMinRiserFt.ReadOnly = True
        Me.txtDisMinRiserFt.Size = New System.Drawing.Size(48, 20)
        Me.txtDisMinRiserFt.TabIndex = 99
        'txtDisMinCapcityTons
        Me.txtDisMinCapcityTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinCapcityTons.Location = New System.Drawing.Point(192, 205)
        Me.txtDisMinCapcityTons.Name = "txtDisMinCapcityTons"
        Me.txtDisMinCapcityTons.ReadOnly = True
        Me.txtDisMinCapcityTons.Size = New System.Drawing.Size(40, 20)
        Me.txtDisMinCapcityTons.TabIndex = 96
        'txtDisMinPressureDropPsi
        Me.txtDisMinPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisMinPressureDropPsi.Location = New System.Drawing.Point(597, 314)
        Me.txtDisMinPressureDropPsi.Name = "txtDisMinPressureDropPsi"
        Me.txtDisMinPressureDropPsi.ReadOnly = True
        Me.txtDisMinPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtDisMinPressureDropPsi.TabIndex = 100
        'lblHgbVelocFullCapcFpm
        Me.lblHgbVelocFullCapcFpm.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbVelocFullCapcFpm.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHgbVelocFullCapcFpm.Location = New System.Drawing.Point(512, 478)
        Me.lblHgbVelocFullCapcFpm.Name = "lblHgbVelocFullCapcFpm"
        Me.lblHgbVelocFullCapcFpm.Size = New System.Drawing.Size(188, 16)
        Me.lblHgbVelocFullCapcFpm.TabIndex = 87
        Me.lblHgbVelocFullCapcFpm.Text = "Velocity at Full Capacity-fpm:"
        'lblSucGross
        Me.lblSucGross.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSucGross.ForeColor = System.Drawing.Color.Yellow
        Me.lblSucGross.Location = New System.Drawing.Point(14, 298)
        Me.lblSucGross.Name = "lblSucGross"
        Me.lblSucGross.Size = New System.Drawing.Size(46, 16)
        Me.lblSucGross.TabIndex = 102
        Me.lblSucGross.Text = "Gross"
        'lblHgbGross
        Me.lblHgbGross.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbGross.ForeColor = System.Drawing.Color.Yellow
        Me.lblHgbGross.Location = New System.Drawing.Point(16, 478)
        Me.lblHgbGross.Name = "lblHgbGross"
        Me.lblHgbGross.Size = New System.Drawing.Size(46, 16)
        Me.lblHgbGross.TabIndex = 103
        Me.lblHgbGross.Text = "Gross"
        Me.lblHgbGross.Visible = False
        'MainMenu1
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCalcRisers, Me.mnuPrint, Me.MenuItem1, Me.mnuExit})
        'mnuCalcRisers
        Me.mnuCalcRisers.Index = 0
        Me.mnuCalcRisers.Text = "&Double Risers"
        Me.mnuCalcRisers.Visible = False
        'mnuPrint
        Me.mnuPrint.Index = 1
        Me.mnuPrint.Text = "&Print"
        'MenuItem1
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "&Help"
        'mnuExit
        Me.mnuExit.Index = 3
        Me.mnuExit.Text = "&Exit"
        'mnuHelp2
        Me.mnuHelp2.Index = -1
        Me.mnuHelp2.Text = ""
        'lblTotalAdditionalLineLength
        Me.lblTotalAdditionalLineLength.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAdditionalLineLength.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTotalAdditionalLineLength.Location = New System.Drawing.Point(16, 397)
        Me.lblTotalAdditionalLineLength.Name = "lblTotalAdditionalLineLength"
        Me.lblTotalAdditionalLineLength.Size = New System.Drawing.Size(224, 23)
        Me.lblTotalAdditionalLineLength.TabIndex = 104
        Me.lblTotalAdditionalLineLength.Text = "Total Additional Refrigerant:"
        'lblTotalSystemCharge
        Me.lblTotalSystemCharge.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSystemCharge.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTotalSystemCharge.Location = New System.Drawing.Point(376, 397)
        Me.lblTotalSystemCharge.Name = "lblTotalSystemCharge"
        Me.lblTotalSystemCharge.Size = New System.Drawing.Size(168, 23)
        Me.lblTotalSystemCharge.TabIndex = 105
        Me.lblTotalSystemCharge.Text = "Total System Charge:"
        'PictureBox1
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(8, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(756, 152)
        Me.PictureBox1.TabIndex = 106
        Me.PictureBox1.TabStop = False
        'PictureBox2
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(12, 173)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(752, 218)
        Me.PictureBox2.TabIndex = 107
        Me.PictureBox2.TabStop = False
        'pbxDischargeLine
        Me.pbxDischargeLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbxDischargeLine.Location = New System.Drawing.Point(8, 438)
        Me.pbxDischargeLine.Name = "pbxDischargeLine"
        Me.pbxDischargeLine.Size = New System.Drawing.Size(752, 200)
        Me.pbxDischargeLine.TabIndex = 108
        Me.pbxDischargeLine.TabStop = False
        'lblTALLDisplay
        Me.lblTALLDisplay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTALLDisplay.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTALLDisplay.Location = New System.Drawing.Point(233, 397)
        Me.lblTALLDisplay.Name = "lblTALLDisplay"
        Me.lblTALLDisplay.Size = New System.Drawing.Size(89, 23)
        Me.lblTALLDisplay.TabIndex = 109
        'lblTSCDisplay
        Me.lblTSCDisplay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSCDisplay.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTSCDisplay.Location = New System.Drawing.Point(543, 397)
        Me.lblTSCDisplay.Name = "lblTSCDisplay"
        Me.lblTSCDisplay.Size = New System.Drawing.Size(75, 23)
        Me.lblTSCDisplay.TabIndex = 110
        'btnWarnings
        Me.btnWarnings.BackColor = System.Drawing.SystemColors.Control
        Me.btnWarnings.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWarnings.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnWarnings.Location = New System.Drawing.Point(664, 397)
        Me.btnWarnings.Name = "btnWarnings"
        Me.btnWarnings.Size = New System.Drawing.Size(88, 23)
        Me.btnWarnings.TabIndex = 111
        Me.btnWarnings.Text = "Warnings"
        Me.btnWarnings.UseVisualStyleBackColor = False
        'txtHgbTotalCapTons
        Me.txtHgbTotalCapTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotalCapTons.Location = New System.Drawing.Point(184, 446)
        Me.txtHgbTotalCapTons.Name = "txtHgbTotalCapTons"
        Me.txtHgbTotalCapTons.ReadOnly = True
        Me.txtHgbTotalCapTons.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbTotalCapTons.TabIndex = 112
        'lblHotGasBypass
        Me.lblHotGasBypass.Font = New System.Drawing.Font("Verdana", 10.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHotGasBypass.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblHotGasBypass.Location = New System.Drawing.Point(272, 454)
        Me.lblHotGasBypass.Name = "lblHotGasBypass"
        Me.lblHotGasBypass.Size = New System.Drawing.Size(200, 23)
        Me.lblHotGasBypass.TabIndex = 113
        Me.lblHotGasBypass.Text = "HOT GAS BYPASS  LINE"
        'txtHgbMinCapcityTons
        Me.txtHgbMinCapcityTons.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinCapcityTons.Location = New System.Drawing.Point(704, 446)
        Me.txtHgbMinCapcityTons.Name = "txtHgbMinCapcityTons"
        Me.txtHgbMinCapcityTons.ReadOnly = True
        Me.txtHgbMinCapcityTons.Size = New System.Drawing.Size(40, 20)
        Me.txtHgbMinCapcityTons.TabIndex = 114
        'txtHgbMinVelocityFullCapcityFpm
        Me.txtHgbMinVelocityFullCapcityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinVelocityFullCapcityFpm.Location = New System.Drawing.Point(704, 478)
        Me.txtHgbMinVelocityFullCapcityFpm.Name = "txtHgbMinVelocityFullCapcityFpm"
        Me.txtHgbMinVelocityFullCapcityFpm.ReadOnly = True
        Me.txtHgbMinVelocityFullCapcityFpm.Size = New System.Drawing.Size(40, 20)
        Me.txtHgbMinVelocityFullCapcityFpm.TabIndex = 115
        'txtHgbTotSizeOD
        Me.txtHgbTotSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotSizeOD.Location = New System.Drawing.Point(16, 566)
        Me.txtHgbTotSizeOD.Name = "txtHgbTotSizeOD"
        Me.txtHgbTotSizeOD.ReadOnly = True
        Me.txtHgbTotSizeOD.Size = New System.Drawing.Size(64, 20)
        Me.txtHgbTotSizeOD.TabIndex = 116
        'txtHgbTotEquivFt
        Me.txtHgbTotEquivFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotEquivFt.Location = New System.Drawing.Point(96, 566)
        Me.txtHgbTotEquivFt.Name = "txtHgbTotEquivFt"
        Me.txtHgbTotEquivFt.ReadOnly = True
        Me.txtHgbTotEquivFt.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbTotEquivFt.TabIndex = 117
        'txtHgbTotPressureDropPsi
        Me.txtHgbTotPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotPressureDropPsi.Location = New System.Drawing.Point(168, 566)
        Me.txtHgbTotPressureDropPsi.Name = "txtHgbTotPressureDropPsi"
        Me.txtHgbTotPressureDropPsi.ReadOnly = True
        Me.txtHgbTotPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtHgbTotPressureDropPsi.TabIndex = 118
        'txtHgbTotVelocityFpm
        Me.txtHgbTotVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotVelocityFpm.Location = New System.Drawing.Point(248, 566)
        Me.txtHgbTotVelocityFpm.Name = "txtHgbTotVelocityFpm"
        Me.txtHgbTotVelocityFpm.ReadOnly = True
        Me.txtHgbTotVelocityFpm.Size = New System.Drawing.Size(64, 20)
        Me.txtHgbTotVelocityFpm.TabIndex = 119
        'txtHgbTotLbsLine
        Me.txtHgbTotLbsLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbTotLbsLine.Location = New System.Drawing.Point(336, 566)
        Me.txtHgbTotLbsLine.Name = "txtHgbTotLbsLine"
        Me.txtHgbTotLbsLine.ReadOnly = True
        Me.txtHgbTotLbsLine.Size = New System.Drawing.Size(32, 20)
        Me.txtHgbTotLbsLine.TabIndex = 120
        'txtHgbMinSizeOD
        Me.txtHgbMinSizeOD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinSizeOD.Location = New System.Drawing.Point(424, 566)
        Me.txtHgbMinSizeOD.Name = "txtHgbMinSizeOD"
        Me.txtHgbMinSizeOD.ReadOnly = True
        Me.txtHgbMinSizeOD.Size = New System.Drawing.Size(56, 20)
        Me.txtHgbMinSizeOD.TabIndex = 121
        'txtHgbMinRiserFt
        Me.txtHgbMinRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinRiserFt.Location = New System.Drawing.Point(504, 566)
        Me.txtHgbMinRiserFt.Name = "txtHgbMinRiserFt"
        Me.txtHgbMinRiserFt.ReadOnly = True
        Me.txtHgbMinRiserFt.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbMinRiserFt.TabIndex = 122
        'txtHgbMinPressureDropPsi
        Me.txtHgbMinPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinPressureDropPsi.Location = New System.Drawing.Point(576, 566)
        Me.txtHgbMinPressureDropPsi.Name = "txtHgbMinPressureDropPsi"
        Me.txtHgbMinPressureDropPsi.ReadOnly = True
        Me.txtHgbMinPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtHgbMinPressureDropPsi.TabIndex = 123
        'txtHgbMinVelocityFpm
        Me.txtHgbMinVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbMinVelocityFpm.Location = New System.Drawing.Point(664, 566)
        Me.txtHgbMinVelocityFpm.Name = "txtHgbMinVelocityFpm"
        Me.txtHgbMinVelocityFpm.ReadOnly = True
        Me.txtHgbMinVelocityFpm.Size = New System.Drawing.Size(72, 20)
        Me.txtHgbMinVelocityFpm.TabIndex = 124
        'lblHgbSuggestedLine
        Me.lblHgbSuggestedLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbSuggestedLine.ForeColor = System.Drawing.Color.Yellow
        Me.lblHgbSuggestedLine.Location = New System.Drawing.Point(16, 598)
        Me.lblHgbSuggestedLine.Name = "lblHgbSuggestedLine"
        Me.lblHgbSuggestedLine.Size = New System.Drawing.Size(72, 24)
        Me.lblHgbSuggestedLine.TabIndex = 125
        Me.lblHgbSuggestedLine.Text = "Program Selection"
        Me.lblHgbSuggestedLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHgbSuggestedLine.Visible = False
        'btnHgbTotIncreaseSize
        Me.btnHgbTotIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnHgbTotIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHgbTotIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnHgbTotIncreaseSize.Location = New System.Drawing.Point(104, 598)
        Me.btnHgbTotIncreaseSize.Name = "btnHgbTotIncreaseSize"
        Me.btnHgbTotIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnHgbTotIncreaseSize.TabIndex = 126
        Me.btnHgbTotIncreaseSize.Text = "Increase Size"
        Me.btnHgbTotIncreaseSize.UseVisualStyleBackColor = False
        'btnHgbTotDecreaseSize
        Me.btnHgbTotDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnHgbTotDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHgbTotDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnHgbTotDecreaseSize.Location = New System.Drawing.Point(248, 598)
        Me.btnHgbTotDecreaseSize.Name = "btnHgbTotDecreaseSize"
        Me.btnHgbTotDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnHgbTotDecreaseSize.TabIndex = 127
        Me.btnHgbTotDecreaseSize.Text = "Decrease Size"
        Me.btnHgbTotDecreaseSize.UseVisualStyleBackColor = False
        'lblHgbMinSuggestedLine
        Me.lblHgbMinSuggestedLine.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHgbMinSuggestedLine.ForeColor = System.Drawing.Color.Yellow
        Me.lblHgbMinSuggestedLine.Location = New System.Drawing.Point(416, 598)
        Me.lblHgbMinSuggestedLine.Name = "lblHgbMinSuggestedLine"
        Me.lblHgbMinSuggestedLine.Size = New System.Drawing.Size(72, 24)
        Me.lblHgbMinSuggestedLine.TabIndex = 128
        Me.lblHgbMinSuggestedLine.Text = "Program Selection"
        Me.lblHgbMinSuggestedLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHgbMinSuggestedLine.Visible = False
        'btnHgbMinIncreaseSize
        Me.btnHgbMinIncreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnHgbMinIncreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHgbMinIncreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnHgbMinIncreaseSize.Location = New System.Drawing.Point(496, 598)
        Me.btnHgbMinIncreaseSize.Name = "btnHgbMinIncreaseSize"
        Me.btnHgbMinIncreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnHgbMinIncreaseSize.TabIndex = 129
        Me.btnHgbMinIncreaseSize.Text = "Increase Size"
        Me.btnHgbMinIncreaseSize.UseVisualStyleBackColor = False
        'btnHgbMinDecreaseSize
        Me.btnHgbMinDecreaseSize.BackColor = System.Drawing.SystemColors.Control
        Me.btnHgbMinDecreaseSize.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHgbMinDecreaseSize.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnHgbMinDecreaseSize.Location = New System.Drawing.Point(632, 598)
        Me.btnHgbMinDecreaseSize.Name = "btnHgbMinDecreaseSize"
        Me.btnHgbMinDecreaseSize.Size = New System.Drawing.Size(120, 23)
        Me.btnHgbMinDecreaseSize.TabIndex = 130
        Me.btnHgbMinDecreaseSize.Text = "Decrease Size"
        Me.btnHgbMinDecreaseSize.UseVisualStyleBackColor = False
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        'lblTimer
        Me.lblTimer.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimer.ForeColor = System.Drawing.Color.White
        Me.lblTimer.Location = New System.Drawing.Point(345, 274)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(72, 23)
        Me.lblTimer.TabIndex = 131
        Me.lblTimer.Text = "Label2"
        Me.lblTimer.Visible = False
        'btnAOR
        Me.btnAOR.BackColor = System.Drawing.SystemColors.Control
        Me.btnAOR.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAOR.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnAOR.Location = New System.Drawing.Point(19, 228)
        Me.btnAOR.Name = "btnAOR"
        Me.btnAOR.Size = New System.Drawing.Size(160, 23)
        Me.btnAOR.TabIndex = 132
        Me.btnAOR.Text = "Calculate Additional Oil"
        Me.btnAOR.UseVisualStyleBackColor = False
        Me.btnAOR.Visible = False
        'lblTAROz
        Me.lblTAROz.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAROz.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTAROz.Location = New System.Drawing.Point(328, 397)
        Me.lblTAROz.Name = "lblTAROz"
        Me.lblTAROz.Size = New System.Drawing.Size(24, 16)
        Me.lblTAROz.TabIndex = 133
        Me.lblTAROz.Text = "oz."
        Me.lblTAROz.Visible = False
        'lblTSCOz
        Me.lblTSCOz.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSCOz.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTSCOz.Location = New System.Drawing.Point(624, 397)
        Me.lblTSCOz.Name = "lblTSCOz"
        Me.lblTSCOz.Size = New System.Drawing.Size(24, 16)
        Me.lblTSCOz.TabIndex = 134
        Me.lblTSCOz.Text = "oz."
        Me.lblTSCOz.Visible = False
        'txtSucReducedPressureDropPsi
        Me.txtSucReducedPressureDropPsi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucReducedPressureDropPsi.Location = New System.Drawing.Point(213, 333)
        Me.txtSucReducedPressureDropPsi.Name = "txtSucReducedPressureDropPsi"
        Me.txtSucReducedPressureDropPsi.ReadOnly = True
        Me.txtSucReducedPressureDropPsi.Size = New System.Drawing.Size(56, 20)
        Me.txtSucReducedPressureDropPsi.TabIndex = 135
        'txtSucReducedVelocityFpm
        Me.txtSucReducedVelocityFpm.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucReducedVelocityFpm.Location = New System.Drawing.Point(275, 331)
        Me.txtSucReducedVelocityFpm.Name = "txtSucReducedVelocityFpm"
        Me.txtSucReducedVelocityFpm.ReadOnly = True
        Me.txtSucReducedVelocityFpm.Size = New System.Drawing.Size(64, 20)
        Me.txtSucReducedVelocityFpm.TabIndex = 136
        'Label2
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(141, 296)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 28)
        Me.Label2.TabIndex = 137
        Me.Label2.Text = "At Total Capacity"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label3
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(127, 325)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 35)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "At Reduced Capacity"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'btnDoubleSuctionRiser
        Me.btnDoubleSuctionRiser.BackColor = System.Drawing.SystemColors.Control
        Me.btnDoubleSuctionRiser.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleSuctionRiser.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnDoubleSuctionRiser.Location = New System.Drawing.Point(299, 213)
        Me.btnDoubleSuctionRiser.Name = "btnDoubleSuctionRiser"
        Me.btnDoubleSuctionRiser.Size = New System.Drawing.Size(173, 23)
        Me.btnDoubleSuctionRiser.TabIndex = 139
        Me.btnDoubleSuctionRiser.Text = "Double Suction Risers"
        Me.btnDoubleSuctionRiser.UseVisualStyleBackColor = False
        'lblTotalPDFullCapacity
        Me.lblTotalPDFullCapacity.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPDFullCapacity.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTotalPDFullCapacity.Location = New System.Drawing.Point(540, 212)
        Me.lblTotalPDFullCapacity.Name = "lblTotalPDFullCapacity"
        Me.lblTotalPDFullCapacity.Size = New System.Drawing.Size(160, 16)
        Me.lblTotalPDFullCapacity.TabIndex = 140
        Me.lblTotalPDFullCapacity.Text = "Total PD at Full Capacity"
        'txtTotalPDFullCapacity
        Me.txtTotalPDFullCapacity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtTotalPDFullCapacity.Location = New System.Drawing.Point(704, 210)
        Me.txtTotalPDFullCapacity.Name = "txtTotalPDFullCapacity"
        Me.txtTotalPDFullCapacity.ReadOnly = True
        Me.txtTotalPDFullCapacity.Size = New System.Drawing.Size(40, 20)
        Me.txtTotalPDFullCapacity.TabIndex = 141
        'lblverticalReduced
        Me.lblverticalReduced.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblverticalReduced.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblverticalReduced.Location = New System.Drawing.Point(512, 325)
        Me.lblverticalReduced.Name = "lblverticalReduced"
        Me.lblverticalReduced.Size = New System.Drawing.Size(80, 35)
        Me.lblverticalReduced.TabIndex = 143
        Me.lblverticalReduced.Text = "At Reduced Capacity"
        Me.lblverticalReduced.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblverticaltotal
        Me.lblverticaltotal.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblverticaltotal.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblverticaltotal.Location = New System.Drawing.Point(526, 296)
        Me.lblverticaltotal.Name = "lblverticaltotal"
        Me.lblverticaltotal.Size = New System.Drawing.Size(65, 28)
        Me.lblverticaltotal.TabIndex = 142
        Me.lblverticaltotal.Text = "At Total Capacity"
        Me.lblverticaltotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtPressureDropAtTotalCapacity
        Me.txtPressureDropAtTotalCapacity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtPressureDropAtTotalCapacity.Location = New System.Drawing.Point(592, 301)
        Me.txtPressureDropAtTotalCapacity.Name = "txtPressureDropAtTotalCapacity"
        Me.txtPressureDropAtTotalCapacity.ReadOnly = True
        Me.txtPressureDropAtTotalCapacity.Size = New System.Drawing.Size(56, 20)
        Me.txtPressureDropAtTotalCapacity.TabIndex = 144
        'txtVerticalVelocityAtTotalCapacity
        Me.txtVerticalVelocityAtTotalCapacity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtVerticalVelocityAtTotalCapacity.Location = New System.Drawing.Point(654, 301)
        Me.txtVerticalVelocityAtTotalCapacity.Name = "txtVerticalVelocityAtTotalCapacity"
        Me.txtVerticalVelocityAtTotalCapacity.ReadOnly = True
        Me.txtVerticalVelocityAtTotalCapacity.Size = New System.Drawing.Size(72, 20)
        Me.txtVerticalVelocityAtTotalCapacity.TabIndex = 145
        'txtSucVertLbsLine
        Me.txtSucVertLbsLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucVertLbsLine.Location = New System.Drawing.Point(728, 330)
        Me.txtSucVertLbsLine.Name = "txtSucVertLbsLine"
        Me.txtSucVertLbsLine.ReadOnly = True
        Me.txtSucVertLbsLine.Size = New System.Drawing.Size(32, 20)
        Me.txtSucVertLbsLine.TabIndex = 146
        'Label4
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(728, 295)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 32)
        Me.Label4.TabIndex = 147
        Me.Label4.Text = "Lbs-Line"
        'PipieSizeCalc
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(769, 456)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSucVertLbsLine)
        Me.Controls.Add(Me.txtVerticalVelocityAtTotalCapacity)
        Me.Controls.Add(Me.txtPressureDropAtTotalCapacity)
        Me.Controls.Add(Me.lblverticalReduced)
        Me.Controls.Add(Me.lblverticaltotal)
        Me.Controls.Add(Me.txtSucReducedVelocityFpm)
        Me.Controls.Add(Me.txtSucReducedPressureDropPsi)
        Me.Controls.Add(Me.btnSucMinIncreaseSize)
        Me.Controls.Add(Me.btnSucMinDecreaseSize)
        Me.Controls.Add(Me.txtTotalPDFullCapacity)
        Me.Controls.Add(Me.lblTotalPDFullCapacity)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTSCOz)
        Me.Controls.Add(Me.lblTAROz)
        Me.Controls.Add(Me.btnAOR)
        Me.Controls.Add(Me.btnHgbMinDecreaseSize)
        Me.Controls.Add(Me.btnHgbMinIncreaseSize)
        Me.Controls.Add(Me.lblHgbMinSuggestedLine)
        Me.Controls.Add(Me.btnHgbTotDecreaseSize)
        Me.Controls.Add(Me.btnHgbTotIncreaseSize)
        Me.Controls.Add(Me.lblHgbSuggestedLine)
        Me.Controls.Add(Me.txtHgbMinVelocityFpm)
        Me.Controls.Add(Me.txtHgbMinPressureDropPsi)
        Me.Controls.Add(Me.txtHgbMinRiserFt)
        Me.Controls.Add(Me.txtHgbMinSizeOD)
        Me.Controls.Add(Me.txtHgbTotLbsLine)
        Me.Controls.Add(Me.txtHgbTotVelocityFpm)
        Me.Controls.Add(Me.txtHgbTotPressureDropPsi)
        Me.Controls.Add(Me.txtHgbTotEquivFt)
        Me.Controls.Add(Me.txtHgbTotSizeOD)
        Me.Controls.Add(Me.txtHgbMinVelocityFullCapcityFpm)
        Me.Controls.Add(Me.txtHgbMinCapcityTons)
        Me.Controls.Add(Me.txtHgbTotalCapTons)
        Me.Controls.Add(Me.txtDisMinVelocityFullCapcityFpm)
        Me.Controls.Add(Me.txtDisMinRiserFt)
        Me.Controls.Add(Me.txtDisMinCapcityTons)
        Me.Controls.Add(Me.txtDisTotalCapTons)
        Me.Controls.Add(Me.txtDisTotAddOil)
        Me.Controls.Add(Me.txtSucTotalCapTons)
        Me.Controls.Add(Me.txtLiqMinSubcoolingDegF)
        Me.Controls.Add(Me.txtliqRefrigerantLineIbs)
        Me.Controls.Add(Me.txtLiqVelocityfpmocityfpm)
        Me.Controls.Add(Me.txtLiqTotalPressureDropPsi)
        Me.Controls.Add(Me.txtLiqStaticPressureDropPsi)
        Me.Controls.Add(Me.txtLiqPipePressureDropPsi)
        Me.Controls.Add(Me.txtLiqEquivFt)
        Me.Controls.Add(Me.txtLiqNominalTons)
        Me.Controls.Add(Me.txtLiqSizeOD)
        Me.Controls.Add(Me.txtSucTotAddOil)
        Me.Controls.Add(Me.txtSucTotEquivFt)
        Me.Controls.Add(Me.txtSucTotSizeOD)
        Me.Controls.Add(Me.txtSucTotVelocityFpm)
        Me.Controls.Add(Me.txtSucTotPressureDropPsi)
        Me.Controls.Add(Me.txtSucTotLbsLine)
        Me.Controls.Add(Me.txtSucMinVelocityFullCapcityFpm)
        Me.Controls.Add(Me.txtSucMinSizeOD)
        Me.Controls.Add(Me.txtSucMinVelocityFpm)
        Me.Controls.Add(Me.txtSucMinRiserFt)
        Me.Controls.Add(Me.txtSucMinCapcityTons)
        Me.Controls.Add(Me.txtSucMinPressureDropPsi)
        Me.Controls.Add(Me.txtSucTotGrossCapcityLoss)
        Me.Controls.Add(Me.lblHotGasBypass)
        Me.Controls.Add(Me.btnWarnings)
        Me.Controls.Add(Me.lblTSCDisplay)
        Me.Controls.Add(Me.lblTALLDisplay)
        Me.Controls.Add(Me.lblTotalAdditionalLineLength)
        Me.Controls.Add(Me.lblHgbGross)
        Me.Controls.Add(Me.lblSucGross)
        Me.Controls.Add(Me.btnDisMinDecreaseSize)
        Me.Controls.Add(Me.btnDisMinIncreaseSize)
        Me.Controls.Add(Me.lblHgbMinimumCapcTons)
        Me.Controls.Add(Me.lblHgbMinVelocityFpm)
        Me.Controls.Add(Me.lblHgbMinPressureDropPsi)
        Me.Controls.Add(Me.lblHgbMinSizeOd)
        Me.Controls.Add(Me.lblHgbForSingleSuctionRiser)
        Me.Controls.Add(Me.lblHgbMinRiserFt)
        Me.Controls.Add(Me.lblDisMinSuggestedLine)
        Me.Controls.Add(Me.lblHgbVelocFullCapcFpm)
        Me.Controls.Add(Me.lblHgbMaxVelocityFpm)
        Me.Controls.Add(Me.lblHgbMaxPressureDropPsi)
        Me.Controls.Add(Me.lblHgbMaxSizeOD)
        Me.Controls.Add(Me.lblHgbMaxEquivFt)
        Me.Controls.Add(Me.lblHgbOz)
        Me.Controls.Add(Me.lblHgbAddOilToSystem)
        Me.Controls.Add(Me.lblDisSuggestedLine)
        Me.Controls.Add(Me.lblHgbMaxLbsLine)
        Me.Controls.Add(Me.btnDisTotDecreaseSize)
        Me.Controls.Add(Me.btnDisTotIncreaseSize)
        Me.Controls.Add(Me.lblNetHgb)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLiqsuggestedSize)
        Me.Controls.Add(Me.btnLiqDecreaseSize)
        Me.Controls.Add(Me.btnLiqIncreaseSize)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblDischargeLine)
        Me.Controls.Add(Me.lblSuctionLine)
        Me.Controls.Add(Me.lblHgbTotalCapcTons)
        Me.Controls.Add(Me.lblLiquidLine)
        Me.Controls.Add(Me.lblNominalTons)
        Me.Controls.Add(Me.lblMinCapTons)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.lblMinVelocityFpm)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblMinPressureDropPsi)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.lblMinSizeOd)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.lblAddoilToSystemOz)
        Me.Controls.Add(Me.lblForSingleSuctionRiser)
        Me.Controls.Add(Me.lblMinRiserFt)
        Me.Controls.Add(Me.lblAddOilToSystem)
        Me.Controls.Add(Me.lblSucSuggestedLine)
        Me.Controls.Add(Me.lblSucMinSuggestedSize)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.btnSucTotDecreaseSize)
        Me.Controls.Add(Me.btnSucTotIncreaseSize)
        Me.Controls.Add(Me.lblMinVelAtFullCapFpm)
        Me.Controls.Add(Me.lblGrossCapLossBtuh)
        Me.Controls.Add(Me.lblNetSuc)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblTotalSystemCharge)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pbxDischargeLine)
        Me.Controls.Add(Me.txtDisTotPressureDropPsi)
        Me.Controls.Add(Me.txtDisMinPressureDropPsi)
        Me.Controls.Add(Me.txtDisMinVelocityFpm)
        Me.Controls.Add(Me.txtDisTotVelocityFpm)
        Me.Controls.Add(Me.txtDisTotGrossCapcityLoss)
        Me.Controls.Add(Me.txtDisMinSizeOD)
        Me.Controls.Add(Me.txtDisTotSizeOD)
        Me.Controls.Add(Me.txtDisTotEquivFt)
        Me.Controls.Add(Me.txtDisTotLbsLine)
        Me.Controls.Add(Me.lblTimer)
        Me.Controls.Add(Me.btnDoubleSuctionRiser)
        Me.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(777, 483)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(777, 483)
        Me.Name = "PipieSizeCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calculated Results"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxDischargeLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
