<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdditionalRefrigOil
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
    Friend WithEvents lblTotalSystemCharge As System.Windows.Forms.Label
    Friend WithEvents lblTSCDisplay As System.Windows.Forms.Label
    Friend WithEvents lblCompressorOil As System.Windows.Forms.Label
    Friend WithEvents txtCompressorOilOz As System.Windows.Forms.TextBox
    Friend WithEvents lblAddOil As System.Windows.Forms.Label
    Friend WithEvents lblAddOilDisplay As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTotalSystemCharge = New System.Windows.Forms.Label
        Me.lblTSCDisplay = New System.Windows.Forms.Label
        Me.lblCompressorOil = New System.Windows.Forms.Label
        Me.txtCompressorOilOz = New System.Windows.Forms.TextBox
        Me.lblAddOil = New System.Windows.Forms.Label
        Me.lblAddOilDisplay = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTotalSystemCharge
        '
        Me.lblTotalSystemCharge.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSystemCharge.ForeColor = System.Drawing.Color.White
        Me.lblTotalSystemCharge.Location = New System.Drawing.Point(16, 16)
        Me.lblTotalSystemCharge.Name = "lblTotalSystemCharge"
        Me.lblTotalSystemCharge.Size = New System.Drawing.Size(232, 23)
        Me.lblTotalSystemCharge.Text = "Total System Charge - oz:"
        '
        'lblTSCDisplay
        '
        Me.lblTSCDisplay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSCDisplay.ForeColor = System.Drawing.Color.Yellow
        Me.lblTSCDisplay.Location = New System.Drawing.Point(256, 16)
        Me.lblTSCDisplay.Name = "lblTSCDisplay"
        Me.lblTSCDisplay.Size = New System.Drawing.Size(88, 23)
        '
        'lblCompressorOil
        '
        Me.lblCompressorOil.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompressorOil.ForeColor = System.Drawing.Color.White
        Me.lblCompressorOil.Location = New System.Drawing.Point(16, 48)
        Me.lblCompressorOil.Name = "lblCompressorOil"
        Me.lblCompressorOil.Size = New System.Drawing.Size(232, 23)
        Me.lblCompressorOil.Text = "Compressor Oil Charge - oz:"
        '
        'txtCompressorOilOz
        '
        Me.txtCompressorOilOz.Location = New System.Drawing.Point(256, 46)
        Me.txtCompressorOilOz.Name = "txtCompressorOilOz"
        Me.txtCompressorOilOz.Size = New System.Drawing.Size(88, 20)
        Me.txtCompressorOilOz.TabIndex = 0
        '
        'lblAddOil
        '
        Me.lblAddOil.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddOil.ForeColor = System.Drawing.Color.White
        Me.lblAddOil.Location = New System.Drawing.Point(16, 80)
        Me.lblAddOil.Name = "lblAddOil"
        Me.lblAddOil.Size = New System.Drawing.Size(232, 23)
        Me.lblAddOil.Text = "Add Oil to System - oz:"
        '
        'lblAddOilDisplay
        '
        Me.lblAddOilDisplay.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddOilDisplay.ForeColor = System.Drawing.Color.Yellow
        Me.lblAddOilDisplay.Location = New System.Drawing.Point(256, 80)
        Me.lblAddOilDisplay.Name = "lblAddOilDisplay"
        Me.lblAddOilDisplay.Size = New System.Drawing.Size(88, 23)
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalculate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnCalculate.Location = New System.Drawing.Point(72, 120)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(96, 28)
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "&Calculate"
        Me.btnCalculate.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnClose.Location = New System.Drawing.Point(192, 120)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 28)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'AdditionalRefrigOil
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(360, 164)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblAddOilDisplay)
        Me.Controls.Add(Me.lblAddOil)
        Me.Controls.Add(Me.txtCompressorOilOz)
        Me.Controls.Add(Me.lblCompressorOil)
        Me.Controls.Add(Me.lblTSCDisplay)
        Me.Controls.Add(Me.lblTotalSystemCharge)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "AdditionalRefrigOil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Additional Refrigerant Oil"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
