Partial Class Options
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
    Friend WithEvents lblCondensingEvaporatingTemperatures As System.Windows.Forms.Label
    Friend WithEvents lblRefrigR134A As System.Windows.Forms.Label
    Friend WithEvents lblRefrigR22R407CR410A As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtR22CondTempDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR22LiqSubcoolingDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR22SaturatedSuctionTempDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR134aCondTempDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR134aSaturatedSuctionTempDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR134aSuctionSuperheatDegF As System.Windows.Forms.TextBox
    Friend WithEvents btnOptionsClose As System.Windows.Forms.Button
    Friend WithEvents txtR22SuctionSuperheatDegF As System.Windows.Forms.TextBox
    Friend WithEvents txtR134aLiqSubcoolingDegF As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHGBMult As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.lblCondensingEvaporatingTemperatures = New System.Windows.Forms.Label
        Me.lblRefrigR134A = New System.Windows.Forms.Label
        Me.lblRefrigR22R407CR410A = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtR22CondTempDegF = New System.Windows.Forms.TextBox
        Me.txtR22LiqSubcoolingDegF = New System.Windows.Forms.TextBox
        Me.txtR22SaturatedSuctionTempDegF = New System.Windows.Forms.TextBox
        Me.txtR22SuctionSuperheatDegF = New System.Windows.Forms.TextBox
        Me.txtR134aCondTempDegF = New System.Windows.Forms.TextBox
        Me.txtR134aLiqSubcoolingDegF = New System.Windows.Forms.TextBox
        Me.txtR134aSaturatedSuctionTempDegF = New System.Windows.Forms.TextBox
        Me.txtR134aSuctionSuperheatDegF = New System.Windows.Forms.TextBox
        Me.btnOptionsClose = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtHGBMult = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCondensingEvaporatingTemperatures
        '
        Me.lblCondensingEvaporatingTemperatures.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCondensingEvaporatingTemperatures.ForeColor = System.Drawing.Color.White
        Me.lblCondensingEvaporatingTemperatures.Location = New System.Drawing.Point(144, 96)
        Me.lblCondensingEvaporatingTemperatures.Name = "lblCondensingEvaporatingTemperatures"
        Me.lblCondensingEvaporatingTemperatures.Size = New System.Drawing.Size(416, 24)
        Me.lblCondensingEvaporatingTemperatures.TabIndex = 4
        Me.lblCondensingEvaporatingTemperatures.Text = "Condensing and Evaporating Temperatures"
        '
        'lblRefrigR134A
        '
        Me.lblRefrigR134A.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRefrigR134A.ForeColor = System.Drawing.Color.White
        Me.lblRefrigR134A.Location = New System.Drawing.Point(400, 128)
        Me.lblRefrigR134A.Name = "lblRefrigR134A"
        Me.lblRefrigR134A.Size = New System.Drawing.Size(192, 24)
        Me.lblRefrigR134A.TabIndex = 5
        Me.lblRefrigR134A.Text = "Refrigerant - R134a"
        Me.lblRefrigR134A.Visible = False
        '
        'lblRefrigR22R407CR410A
        '
        Me.lblRefrigR22R407CR410A.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRefrigR22R407CR410A.ForeColor = System.Drawing.Color.White
        Me.lblRefrigR22R407CR410A.Location = New System.Drawing.Point(56, 128)
        Me.lblRefrigR22R407CR410A.Name = "lblRefrigR22R407CR410A"
        Me.lblRefrigR22R407CR410A.Size = New System.Drawing.Size(312, 24)
        Me.lblRefrigR22R407CR410A.TabIndex = 6
        Me.lblRefrigR22R407CR410A.Text = "Refrigerant - R22  R410A"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 24)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Condensing Temp-deg. F"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 24)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Liquid Subcooling-deg. F"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 24)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Saturated Suction Temp-deg. F"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(16, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(240, 24)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Suction Superheat-deg. F"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(368, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 24)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Condensing Temp-deg. F"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(368, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(208, 24)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Liquid Subcooling-deg. F"
        Me.Label6.Visible = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(368, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(240, 24)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Saturated Suction Temp-deg. F"
        Me.Label7.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(368, 256)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(240, 24)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Suction Superheat-deg. F"
        Me.Label8.Visible = False
        '
        'txtR22CondTempDegF
        '
        Me.txtR22CondTempDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR22CondTempDegF.Location = New System.Drawing.Point(280, 160)
        Me.txtR22CondTempDegF.Name = "txtR22CondTempDegF"
        Me.txtR22CondTempDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR22CondTempDegF.TabIndex = 17
        '
        'txtR22LiqSubcoolingDegF
        '
        Me.txtR22LiqSubcoolingDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR22LiqSubcoolingDegF.Location = New System.Drawing.Point(280, 192)
        Me.txtR22LiqSubcoolingDegF.Name = "txtR22LiqSubcoolingDegF"
        Me.txtR22LiqSubcoolingDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR22LiqSubcoolingDegF.TabIndex = 18
        '
        'txtR22SaturatedSuctionTempDegF
        '
        Me.txtR22SaturatedSuctionTempDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR22SaturatedSuctionTempDegF.Location = New System.Drawing.Point(280, 224)
        Me.txtR22SaturatedSuctionTempDegF.Name = "txtR22SaturatedSuctionTempDegF"
        Me.txtR22SaturatedSuctionTempDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR22SaturatedSuctionTempDegF.TabIndex = 19
        '
        'txtR22SuctionSuperheatDegF
        '
        Me.txtR22SuctionSuperheatDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR22SuctionSuperheatDegF.Location = New System.Drawing.Point(280, 256)
        Me.txtR22SuctionSuperheatDegF.Name = "txtR22SuctionSuperheatDegF"
        Me.txtR22SuctionSuperheatDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR22SuctionSuperheatDegF.TabIndex = 20
        '
        'txtR134aCondTempDegF
        '
        Me.txtR134aCondTempDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR134aCondTempDegF.Location = New System.Drawing.Point(624, 160)
        Me.txtR134aCondTempDegF.Name = "txtR134aCondTempDegF"
        Me.txtR134aCondTempDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR134aCondTempDegF.TabIndex = 21
        Me.txtR134aCondTempDegF.Visible = False
        '
        'txtR134aLiqSubcoolingDegF
        '
        Me.txtR134aLiqSubcoolingDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR134aLiqSubcoolingDegF.Location = New System.Drawing.Point(624, 192)
        Me.txtR134aLiqSubcoolingDegF.Name = "txtR134aLiqSubcoolingDegF"
        Me.txtR134aLiqSubcoolingDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR134aLiqSubcoolingDegF.TabIndex = 22
        Me.txtR134aLiqSubcoolingDegF.Visible = False
        '
        'txtR134aSaturatedSuctionTempDegF
        '
        Me.txtR134aSaturatedSuctionTempDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR134aSaturatedSuctionTempDegF.Location = New System.Drawing.Point(624, 224)
        Me.txtR134aSaturatedSuctionTempDegF.Name = "txtR134aSaturatedSuctionTempDegF"
        Me.txtR134aSaturatedSuctionTempDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR134aSaturatedSuctionTempDegF.TabIndex = 23
        Me.txtR134aSaturatedSuctionTempDegF.Visible = False
        '
        'txtR134aSuctionSuperheatDegF
        '
        Me.txtR134aSuctionSuperheatDegF.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtR134aSuctionSuperheatDegF.Location = New System.Drawing.Point(624, 256)
        Me.txtR134aSuctionSuperheatDegF.Name = "txtR134aSuctionSuperheatDegF"
        Me.txtR134aSuctionSuperheatDegF.Size = New System.Drawing.Size(72, 20)
        Me.txtR134aSuctionSuperheatDegF.TabIndex = 24
        Me.txtR134aSuctionSuperheatDegF.Visible = False
        '
        'btnOptionsClose
        '
        Me.btnOptionsClose.BackColor = System.Drawing.Color.DarkGray
        Me.btnOptionsClose.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnOptionsClose.Location = New System.Drawing.Point(288, 312)
        Me.btnOptionsClose.Name = "btnOptionsClose"
        Me.btnOptionsClose.Size = New System.Drawing.Size(75, 23)
        Me.btnOptionsClose.TabIndex = 26
        Me.btnOptionsClose.Text = "C&lose"
        Me.btnOptionsClose.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(24, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 24)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Hot Gas Bypass Multiplier:"
        Me.Label9.Visible = False
        '
        'txtHGBMult
        '
        Me.txtHGBMult.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtHGBMult.Location = New System.Drawing.Point(256, 40)
        Me.txtHGBMult.Name = "txtHGBMult"
        Me.txtHGBMult.Size = New System.Drawing.Size(72, 20)
        Me.txtHGBMult.TabIndex = 28
        Me.txtHGBMult.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(8, 88)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(704, 200)
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'Options
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(720, 358)
        Me.Controls.Add(Me.txtHGBMult)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnOptionsClose)
        Me.Controls.Add(Me.txtR134aSuctionSuperheatDegF)
        Me.Controls.Add(Me.txtR134aSaturatedSuctionTempDegF)
        Me.Controls.Add(Me.txtR134aLiqSubcoolingDegF)
        Me.Controls.Add(Me.txtR134aCondTempDegF)
        Me.Controls.Add(Me.txtR22SuctionSuperheatDegF)
        Me.Controls.Add(Me.txtR22SaturatedSuctionTempDegF)
        Me.Controls.Add(Me.txtR22LiqSubcoolingDegF)
        Me.Controls.Add(Me.txtR22CondTempDegF)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblRefrigR22R407CR410A)
        Me.Controls.Add(Me.lblRefrigR134A)
        Me.Controls.Add(Me.lblCondensingEvaporatingTemperatures)
        Me.Controls.Add(Me.PictureBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
