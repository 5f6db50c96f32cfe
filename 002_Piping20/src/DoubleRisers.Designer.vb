<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoubleRisers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents mnuPipeSizes As System.Windows.Forms.MenuItem
    Public WithEvents mnuPrintRiser As System.Windows.Forms.MenuItem
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtDisRiserLng As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserOD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserTons1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserPD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserVel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserOD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserTons2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserPD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserVel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserTotPD As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserOil As System.Windows.Forms.TextBox
    Friend WithEvents txtSucRiserLng As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserOD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserTons1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserPD1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserVel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserOD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserTons2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserPD2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserVel2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserTotPD As System.Windows.Forms.TextBox
    Friend WithEvents txtDisRiserOil As System.Windows.Forms.TextBox
    Friend WithEvents lblLinearlengthSuction As System.Windows.Forms.Label
    Friend WithEvents lblLinearlengthDischarge As System.Windows.Forms.Label
    Friend WithEvents lblDoubleSuctionRisers As System.Windows.Forms.Label
    Friend WithEvents lblIfUsingSuction As System.Windows.Forms.Label
    Friend WithEvents lblDoubleDischargeRisers As System.Windows.Forms.Label
    Friend WithEvents lblIfUsingDischarge As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoubleRisers))
        Me.Label24 = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuPipeSizes = New System.Windows.Forms.MenuItem
        Me.mnuPrintRiser = New System.Windows.Forms.MenuItem
        Me.lblLinearlengthSuction = New System.Windows.Forms.Label
        Me.lblLinearlengthDischarge = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDoubleSuctionRisers = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblIfUsingSuction = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblDoubleDischargeRisers = New System.Windows.Forms.Label
        Me.lblIfUsingDischarge = New System.Windows.Forms.Label
        Me.txtDisRiserLng = New System.Windows.Forms.TextBox
        Me.txtSucRiserOD1 = New System.Windows.Forms.TextBox
        Me.txtSucRiserTons1 = New System.Windows.Forms.TextBox
        Me.txtSucRiserPD1 = New System.Windows.Forms.TextBox
        Me.txtSucRiserVel1 = New System.Windows.Forms.TextBox
        Me.txtSucRiserOD2 = New System.Windows.Forms.TextBox
        Me.txtSucRiserTons2 = New System.Windows.Forms.TextBox
        Me.txtSucRiserPD2 = New System.Windows.Forms.TextBox
        Me.txtSucRiserVel2 = New System.Windows.Forms.TextBox
        Me.txtSucRiserTotPD = New System.Windows.Forms.TextBox
        Me.txtSucRiserOil = New System.Windows.Forms.TextBox
        Me.txtSucRiserLng = New System.Windows.Forms.TextBox
        Me.txtDisRiserOD1 = New System.Windows.Forms.TextBox
        Me.txtDisRiserTons1 = New System.Windows.Forms.TextBox
        Me.txtDisRiserPD1 = New System.Windows.Forms.TextBox
        Me.txtDisRiserVel1 = New System.Windows.Forms.TextBox
        Me.txtDisRiserOD2 = New System.Windows.Forms.TextBox
        Me.txtDisRiserTons2 = New System.Windows.Forms.TextBox
        Me.txtDisRiserPD2 = New System.Windows.Forms.TextBox
        Me.txtDisRiserVel2 = New System.Windows.Forms.TextBox
        Me.txtDisRiserTotPD = New System.Windows.Forms.TextBox
        Me.txtDisRiserOil = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(24, 360)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(600, 72)
        Me.Label24.TabIndex = 42
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(24, 168)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(152, 140)
        Me.Image1.TabIndex = 64
        Me.Image1.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPipeSizes, Me.mnuPrintRiser})
        '
        'mnuPipeSizes
        '
        Me.mnuPipeSizes.Index = 0
        Me.mnuPipeSizes.Text = "Pipe &Sizes"
        '
        'mnuPrintRiser
        '
        Me.mnuPrintRiser.Index = 1
        Me.mnuPrintRiser.Text = "&Print Riser Data"
        '
        'lblLinearlengthSuction
        '
        Me.lblLinearlengthSuction.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinearlengthSuction.ForeColor = System.Drawing.Color.White
        Me.lblLinearlengthSuction.Location = New System.Drawing.Point(184, 96)
        Me.lblLinearlengthSuction.Name = "lblLinearlengthSuction"
        Me.lblLinearlengthSuction.Size = New System.Drawing.Size(264, 24)
        Me.lblLinearlengthSuction.TabIndex = 65
        Me.lblLinearlengthSuction.Text = "Linear length of Suction riser - ft."
        '
        'lblLinearlengthDischarge
        '
        Me.lblLinearlengthDischarge.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinearlengthDischarge.ForeColor = System.Drawing.Color.White
        Me.lblLinearlengthDischarge.Location = New System.Drawing.Point(160, 96)
        Me.lblLinearlengthDischarge.Name = "lblLinearlengthDischarge"
        Me.lblLinearlengthDischarge.Size = New System.Drawing.Size(280, 24)
        Me.lblLinearlengthDischarge.TabIndex = 66
        Me.lblLinearlengthDischarge.Text = "Linear length of Discharge riser - ft."
        Me.lblLinearlengthDischarge.Visible = False
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Impact", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(184, 40)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(240, 23)
        Me.Label26.TabIndex = 67
        Me.Label26.Text = "Double Riser Calculations"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(208, 200)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(72, 23)
        Me.Label33.TabIndex = 68
        Me.Label33.Text = "Riser 1:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(208, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Riser 2:"
        '
        'lblDoubleSuctionRisers
        '
        Me.lblDoubleSuctionRisers.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoubleSuctionRisers.ForeColor = System.Drawing.Color.White
        Me.lblDoubleSuctionRisers.Location = New System.Drawing.Point(208, 144)
        Me.lblDoubleSuctionRisers.Name = "lblDoubleSuctionRisers"
        Me.lblDoubleSuctionRisers.Size = New System.Drawing.Size(344, 23)
        Me.lblDoubleSuctionRisers.TabIndex = 70
        Me.lblDoubleSuctionRisers.Text = "DOUBLE SUCTION RISERS - Suggested Sizes"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(296, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Size-O/D"""
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(392, 176)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 23)
        Me.Label35.TabIndex = 72
        Me.Label35.Text = "Tons"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(456, 176)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 23)
        Me.Label36.TabIndex = 73
        Me.Label36.Text = "P/D-psi"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(536, 176)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 23)
        Me.Label37.TabIndex = 74
        Me.Label37.Text = "Velocity-fpm"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(536, 240)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 23)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Velocity-fpm"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(456, 240)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 23)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "P/D-psi"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(392, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 23)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Tons"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(296, 240)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 23)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Size-O/D"""
        '
        'lblIfUsingSuction
        '
        Me.lblIfUsingSuction.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIfUsingSuction.ForeColor = System.Drawing.Color.White
        Me.lblIfUsingSuction.Location = New System.Drawing.Point(304, 304)
        Me.lblIfUsingSuction.Name = "lblIfUsingSuction"
        Me.lblIfUsingSuction.Size = New System.Drawing.Size(232, 32)
        Me.lblIfUsingSuction.TabIndex = 79
        Me.lblIfUsingSuction.Text = "If using double suction risers add this amount of oil to system: "
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(568, 320)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 23)
        Me.Label9.TabIndex = 80
        Me.Label9.Text = "oz."
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(208, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 24)
        Me.Label10.TabIndex = 81
        Me.Label10.Text = "Total P/D-psi"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(192, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(440, 216)
        Me.PictureBox1.TabIndex = 82
        Me.PictureBox1.TabStop = False
        '
        'lblDoubleDischargeRisers
        '
        Me.lblDoubleDischargeRisers.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoubleDischargeRisers.ForeColor = System.Drawing.Color.White
        Me.lblDoubleDischargeRisers.Location = New System.Drawing.Point(208, 144)
        Me.lblDoubleDischargeRisers.Name = "lblDoubleDischargeRisers"
        Me.lblDoubleDischargeRisers.Size = New System.Drawing.Size(368, 23)
        Me.lblDoubleDischargeRisers.TabIndex = 83
        Me.lblDoubleDischargeRisers.Text = "DOUBLE DISCHARGE RISERS - Suggested Sizes"
        Me.lblDoubleDischargeRisers.Visible = False
        '
        'lblIfUsingDischarge
        '
        Me.lblIfUsingDischarge.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIfUsingDischarge.ForeColor = System.Drawing.Color.White
        Me.lblIfUsingDischarge.Location = New System.Drawing.Point(304, 304)
        Me.lblIfUsingDischarge.Name = "lblIfUsingDischarge"
        Me.lblIfUsingDischarge.Size = New System.Drawing.Size(232, 32)
        Me.lblIfUsingDischarge.TabIndex = 94
        Me.lblIfUsingDischarge.Text = "If using double discharge risers add this amount of oil to system: "
        Me.lblIfUsingDischarge.Visible = False
        '
        'txtDisRiserLng
        '
        Me.txtDisRiserLng.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserLng.Location = New System.Drawing.Point(464, 96)
        Me.txtDisRiserLng.Name = "txtDisRiserLng"
        Me.txtDisRiserLng.ReadOnly = True
        Me.txtDisRiserLng.Size = New System.Drawing.Size(56, 20)
        Me.txtDisRiserLng.TabIndex = 98
        Me.txtDisRiserLng.Visible = False
        '
        'txtSucRiserOD1
        '
        Me.txtSucRiserOD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserOD1.Location = New System.Drawing.Point(304, 200)
        Me.txtSucRiserOD1.Name = "txtSucRiserOD1"
        Me.txtSucRiserOD1.ReadOnly = True
        Me.txtSucRiserOD1.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserOD1.TabIndex = 99
        '
        'txtSucRiserTons1
        '
        Me.txtSucRiserTons1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserTons1.Location = New System.Drawing.Point(384, 200)
        Me.txtSucRiserTons1.Name = "txtSucRiserTons1"
        Me.txtSucRiserTons1.ReadOnly = True
        Me.txtSucRiserTons1.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserTons1.TabIndex = 100
        '
        'txtSucRiserPD1
        '
        Me.txtSucRiserPD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserPD1.Location = New System.Drawing.Point(456, 200)
        Me.txtSucRiserPD1.Name = "txtSucRiserPD1"
        Me.txtSucRiserPD1.ReadOnly = True
        Me.txtSucRiserPD1.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserPD1.TabIndex = 101
        '
        'txtSucRiserVel1
        '
        Me.txtSucRiserVel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserVel1.Location = New System.Drawing.Point(536, 200)
        Me.txtSucRiserVel1.Name = "txtSucRiserVel1"
        Me.txtSucRiserVel1.ReadOnly = True
        Me.txtSucRiserVel1.Size = New System.Drawing.Size(72, 20)
        Me.txtSucRiserVel1.TabIndex = 102
        '
        'txtSucRiserOD2
        '
        Me.txtSucRiserOD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserOD2.Location = New System.Drawing.Point(304, 264)
        Me.txtSucRiserOD2.Name = "txtSucRiserOD2"
        Me.txtSucRiserOD2.ReadOnly = True
        Me.txtSucRiserOD2.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserOD2.TabIndex = 103
        '
        'txtSucRiserTons2
        '
        Me.txtSucRiserTons2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserTons2.Location = New System.Drawing.Point(384, 264)
        Me.txtSucRiserTons2.Name = "txtSucRiserTons2"
        Me.txtSucRiserTons2.ReadOnly = True
        Me.txtSucRiserTons2.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserTons2.TabIndex = 104
        '
        'txtSucRiserPD2
        '
        Me.txtSucRiserPD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserPD2.Location = New System.Drawing.Point(456, 264)
        Me.txtSucRiserPD2.Name = "txtSucRiserPD2"
        Me.txtSucRiserPD2.ReadOnly = True
        Me.txtSucRiserPD2.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserPD2.TabIndex = 105
        '
        'txtSucRiserVel2
        '
        Me.txtSucRiserVel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserVel2.Location = New System.Drawing.Point(536, 264)
        Me.txtSucRiserVel2.Name = "txtSucRiserVel2"
        Me.txtSucRiserVel2.ReadOnly = True
        Me.txtSucRiserVel2.Size = New System.Drawing.Size(72, 20)
        Me.txtSucRiserVel2.TabIndex = 106
        '
        'txtSucRiserTotPD
        '
        Me.txtSucRiserTotPD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserTotPD.Location = New System.Drawing.Point(224, 320)
        Me.txtSucRiserTotPD.Name = "txtSucRiserTotPD"
        Me.txtSucRiserTotPD.ReadOnly = True
        Me.txtSucRiserTotPD.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserTotPD.TabIndex = 107
        '
        'txtSucRiserOil
        '
        Me.txtSucRiserOil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserOil.Location = New System.Drawing.Point(512, 320)
        Me.txtSucRiserOil.Name = "txtSucRiserOil"
        Me.txtSucRiserOil.ReadOnly = True
        Me.txtSucRiserOil.Size = New System.Drawing.Size(48, 20)
        Me.txtSucRiserOil.TabIndex = 108
        '
        'txtSucRiserLng
        '
        Me.txtSucRiserLng.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSucRiserLng.Location = New System.Drawing.Point(464, 96)
        Me.txtSucRiserLng.Name = "txtSucRiserLng"
        Me.txtSucRiserLng.ReadOnly = True
        Me.txtSucRiserLng.Size = New System.Drawing.Size(56, 20)
        Me.txtSucRiserLng.TabIndex = 109
        '
        'txtDisRiserOD1
        '
        Me.txtDisRiserOD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserOD1.Location = New System.Drawing.Point(304, 200)
        Me.txtDisRiserOD1.Name = "txtDisRiserOD1"
        Me.txtDisRiserOD1.ReadOnly = True
        Me.txtDisRiserOD1.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserOD1.TabIndex = 110
        Me.txtDisRiserOD1.Visible = False
        '
        'txtDisRiserTons1
        '
        Me.txtDisRiserTons1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserTons1.Location = New System.Drawing.Point(384, 200)
        Me.txtDisRiserTons1.Name = "txtDisRiserTons1"
        Me.txtDisRiserTons1.ReadOnly = True
        Me.txtDisRiserTons1.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserTons1.TabIndex = 111
        Me.txtDisRiserTons1.Visible = False
        '
        'txtDisRiserPD1
        '
        Me.txtDisRiserPD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserPD1.Location = New System.Drawing.Point(456, 200)
        Me.txtDisRiserPD1.Name = "txtDisRiserPD1"
        Me.txtDisRiserPD1.ReadOnly = True
        Me.txtDisRiserPD1.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserPD1.TabIndex = 112
        Me.txtDisRiserPD1.Visible = False
        '
        'txtDisRiserVel1
        '
        Me.txtDisRiserVel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserVel1.Location = New System.Drawing.Point(536, 200)
        Me.txtDisRiserVel1.Name = "txtDisRiserVel1"
        Me.txtDisRiserVel1.ReadOnly = True
        Me.txtDisRiserVel1.Size = New System.Drawing.Size(72, 20)
        Me.txtDisRiserVel1.TabIndex = 113
        Me.txtDisRiserVel1.Visible = False
        '
        'txtDisRiserOD2
        '
        Me.txtDisRiserOD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserOD2.Location = New System.Drawing.Point(304, 264)
        Me.txtDisRiserOD2.Name = "txtDisRiserOD2"
        Me.txtDisRiserOD2.ReadOnly = True
        Me.txtDisRiserOD2.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserOD2.TabIndex = 114
        Me.txtDisRiserOD2.Visible = False
        '
        'txtDisRiserTons2
        '
        Me.txtDisRiserTons2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserTons2.Location = New System.Drawing.Point(384, 264)
        Me.txtDisRiserTons2.Name = "txtDisRiserTons2"
        Me.txtDisRiserTons2.ReadOnly = True
        Me.txtDisRiserTons2.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserTons2.TabIndex = 115
        Me.txtDisRiserTons2.Visible = False
        '
        'txtDisRiserPD2
        '
        Me.txtDisRiserPD2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserPD2.Location = New System.Drawing.Point(456, 264)
        Me.txtDisRiserPD2.Name = "txtDisRiserPD2"
        Me.txtDisRiserPD2.ReadOnly = True
        Me.txtDisRiserPD2.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserPD2.TabIndex = 116
        Me.txtDisRiserPD2.Visible = False
        '
        'txtDisRiserVel2
        '
        Me.txtDisRiserVel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserVel2.Location = New System.Drawing.Point(536, 264)
        Me.txtDisRiserVel2.Name = "txtDisRiserVel2"
        Me.txtDisRiserVel2.ReadOnly = True
        Me.txtDisRiserVel2.Size = New System.Drawing.Size(72, 20)
        Me.txtDisRiserVel2.TabIndex = 117
        Me.txtDisRiserVel2.Visible = False
        '
        'txtDisRiserTotPD
        '
        Me.txtDisRiserTotPD.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserTotPD.Location = New System.Drawing.Point(224, 320)
        Me.txtDisRiserTotPD.Name = "txtDisRiserTotPD"
        Me.txtDisRiserTotPD.ReadOnly = True
        Me.txtDisRiserTotPD.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserTotPD.TabIndex = 118
        Me.txtDisRiserTotPD.Visible = False
        '
        'txtDisRiserOil
        '
        Me.txtDisRiserOil.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtDisRiserOil.Location = New System.Drawing.Point(512, 320)
        Me.txtDisRiserOil.Name = "txtDisRiserOil"
        Me.txtDisRiserOil.ReadOnly = True
        Me.txtDisRiserOil.Size = New System.Drawing.Size(48, 20)
        Me.txtDisRiserOil.TabIndex = 119
        Me.txtDisRiserOil.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkGray
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnClose.Location = New System.Drawing.Point(312, 416)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 120
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'DoubleRisers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(640, 454)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtDisRiserOil)
        Me.Controls.Add(Me.txtDisRiserTotPD)
        Me.Controls.Add(Me.txtDisRiserVel2)
        Me.Controls.Add(Me.txtDisRiserPD2)
        Me.Controls.Add(Me.txtDisRiserTons2)
        Me.Controls.Add(Me.txtDisRiserOD2)
        Me.Controls.Add(Me.txtDisRiserVel1)
        Me.Controls.Add(Me.txtDisRiserPD1)
        Me.Controls.Add(Me.txtDisRiserTons1)
        Me.Controls.Add(Me.txtDisRiserOD1)
        Me.Controls.Add(Me.txtSucRiserLng)
        Me.Controls.Add(Me.txtSucRiserOil)
        Me.Controls.Add(Me.txtSucRiserTotPD)
        Me.Controls.Add(Me.txtSucRiserVel2)
        Me.Controls.Add(Me.txtSucRiserPD2)
        Me.Controls.Add(Me.txtSucRiserTons2)
        Me.Controls.Add(Me.txtSucRiserOD2)
        Me.Controls.Add(Me.txtSucRiserVel1)
        Me.Controls.Add(Me.txtSucRiserPD1)
        Me.Controls.Add(Me.txtSucRiserTons1)
        Me.Controls.Add(Me.txtSucRiserOD1)
        Me.Controls.Add(Me.txtDisRiserLng)
        Me.Controls.Add(Me.lblIfUsingDischarge)
        Me.Controls.Add(Me.lblDoubleDischargeRisers)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblIfUsingSuction)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDoubleSuctionRisers)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblLinearlengthDischarge)
        Me.Controls.Add(Me.lblLinearlengthSuction)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DoubleRisers"
        Me.Text = "Double Risers"
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
