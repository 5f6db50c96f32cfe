Partial Public Class HotGasBypassInput
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblLngthTotalFt As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblHotGasBypass As System.Windows.Forms.Label
    Friend WithEvents txtHgbLengthTotalFt As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbElbow90Long As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbElbow90Short As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbElbow45 As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbValveCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbValveSolenoid As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbVertRiserFt As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbPsiLoss As System.Windows.Forms.TextBox
    Friend WithEvents txtHgbOtherDescription As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HotGasBypassInput))
        Me.lblHotGasBypass = New System.Windows.Forms.Label
        Me.lblLngthTotalFt = New System.Windows.Forms.Label
        Me.txtHgbLengthTotalFt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtHgbElbow90Long = New System.Windows.Forms.TextBox
        Me.txtHgbElbow90Short = New System.Windows.Forms.TextBox
        Me.txtHgbElbow45 = New System.Windows.Forms.TextBox
        Me.txtHgbValveCheck = New System.Windows.Forms.TextBox
        Me.txtHgbValveSolenoid = New System.Windows.Forms.TextBox
        Me.txtHgbVertRiserFt = New System.Windows.Forms.TextBox
        Me.txtHgbPsiLoss = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtHgbOtherDescription = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblHotGasBypass
        '
        Me.lblHotGasBypass.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHotGasBypass.ForeColor = System.Drawing.Color.White
        Me.lblHotGasBypass.Location = New System.Drawing.Point(120, 24)
        Me.lblHotGasBypass.Name = "lblHotGasBypass"
        Me.lblHotGasBypass.Size = New System.Drawing.Size(168, 23)
        Me.lblHotGasBypass.TabIndex = 0
        Me.lblHotGasBypass.Text = "HOT GAS BYPASS"
        '
        'lblLngthTotalFt
        '
        Me.lblLngthTotalFt.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLngthTotalFt.ForeColor = System.Drawing.Color.White
        Me.lblLngthTotalFt.Location = New System.Drawing.Point(32, 64)
        Me.lblLngthTotalFt.Name = "lblLngthTotalFt"
        Me.lblLngthTotalFt.Size = New System.Drawing.Size(192, 23)
        Me.lblLngthTotalFt.TabIndex = 1
        Me.lblLngthTotalFt.Text = "Length - Total Feet"
        '
        'txtHgbLengthTotalFt
        '
        Me.txtHgbLengthTotalFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbLengthTotalFt.Location = New System.Drawing.Point(288, 64)
        Me.txtHgbLengthTotalFt.Name = "txtHgbLengthTotalFt"
        Me.txtHgbLengthTotalFt.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbLengthTotalFt.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(32, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "psi - loss"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(32, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 23)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Vertical Riser - Feet"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(32, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Valve - Solenoid/Globe - each"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(32, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Valve - Check - each"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(32, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 23)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Elbow - 45 deg. - each"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(32, 128)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(240, 23)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Elbow - 90 deg. - Short - each"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(32, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(232, 23)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Elbow - 90 deg. - Long - each"
        '
        'txtHgbElbow90Long
        '
        Me.txtHgbElbow90Long.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbElbow90Long.Location = New System.Drawing.Point(288, 96)
        Me.txtHgbElbow90Long.Name = "txtHgbElbow90Long"
        Me.txtHgbElbow90Long.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbElbow90Long.TabIndex = 10
        '
        'txtHgbElbow90Short
        '
        Me.txtHgbElbow90Short.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbElbow90Short.Location = New System.Drawing.Point(288, 128)
        Me.txtHgbElbow90Short.Name = "txtHgbElbow90Short"
        Me.txtHgbElbow90Short.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbElbow90Short.TabIndex = 11
        '
        'txtHgbElbow45
        '
        Me.txtHgbElbow45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbElbow45.Location = New System.Drawing.Point(288, 160)
        Me.txtHgbElbow45.Name = "txtHgbElbow45"
        Me.txtHgbElbow45.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbElbow45.TabIndex = 12
        Me.txtHgbElbow45.Visible = False
        '
        'txtHgbValveCheck
        '
        Me.txtHgbValveCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbValveCheck.Location = New System.Drawing.Point(288, 160)
        Me.txtHgbValveCheck.Name = "txtHgbValveCheck"
        Me.txtHgbValveCheck.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbValveCheck.TabIndex = 13
        '
        'txtHgbValveSolenoid
        '
        Me.txtHgbValveSolenoid.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbValveSolenoid.Location = New System.Drawing.Point(288, 192)
        Me.txtHgbValveSolenoid.Name = "txtHgbValveSolenoid"
        Me.txtHgbValveSolenoid.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbValveSolenoid.TabIndex = 14
        '
        'txtHgbVertRiserFt
        '
        Me.txtHgbVertRiserFt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbVertRiserFt.Location = New System.Drawing.Point(288, 224)
        Me.txtHgbVertRiserFt.Name = "txtHgbVertRiserFt"
        Me.txtHgbVertRiserFt.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbVertRiserFt.TabIndex = 15
        '
        'txtHgbPsiLoss
        '
        Me.txtHgbPsiLoss.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbPsiLoss.Location = New System.Drawing.Point(288, 256)
        Me.txtHgbPsiLoss.Name = "txtHgbPsiLoss"
        Me.txtHgbPsiLoss.Size = New System.Drawing.Size(48, 20)
        Me.txtHgbPsiLoss.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(32, 288)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 23)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Other Description"
        '
        'txtHgbOtherDescription
        '
        Me.txtHgbOtherDescription.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHgbOtherDescription.Location = New System.Drawing.Point(256, 288)
        Me.txtHgbOtherDescription.Name = "txtHgbOtherDescription"
        Me.txtHgbOtherDescription.Size = New System.Drawing.Size(80, 20)
        Me.txtHgbOtherDescription.TabIndex = 18
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DarkGray
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnClose.Location = New System.Drawing.Point(144, 336)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'HotGasBypassInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(376, 374)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtHgbOtherDescription)
        Me.Controls.Add(Me.txtHgbPsiLoss)
        Me.Controls.Add(Me.txtHgbVertRiserFt)
        Me.Controls.Add(Me.txtHgbValveSolenoid)
        Me.Controls.Add(Me.txtHgbValveCheck)
        Me.Controls.Add(Me.txtHgbElbow45)
        Me.Controls.Add(Me.txtHgbElbow90Short)
        Me.Controls.Add(Me.txtHgbElbow90Long)
        Me.Controls.Add(Me.txtHgbLengthTotalFt)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLngthTotalFt)
        Me.Controls.Add(Me.lblHotGasBypass)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "HotGasBypassInput"
        Me.Text = "Hot Gas Bypass"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
