<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrandForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.mBrandCombo = New System.Windows.Forms.ComboBox
        Me.mOkButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose Brand:"
        '
        'mBrandCombo
        '
        Me.mBrandCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.mBrandCombo.FormattingEnabled = True
        Me.mBrandCombo.Items.AddRange(New Object() {"Coleman", "Luxaire", "Jalrarel", "Fraser-Johnston"})
        Me.mBrandCombo.Location = New System.Drawing.Point(95, 6)
        Me.mBrandCombo.Name = "mBrandCombo"
        Me.mBrandCombo.Size = New System.Drawing.Size(185, 21)
        Me.mBrandCombo.TabIndex = 1
        '
        'mOkButton
        '
        Me.mOkButton.Location = New System.Drawing.Point(119, 33)
        Me.mOkButton.Name = "mOkButton"
        Me.mOkButton.Size = New System.Drawing.Size(52, 21)
        Me.mOkButton.TabIndex = 2
        Me.mOkButton.Text = "OK"
        Me.mOkButton.UseVisualStyleBackColor = True
        '
        'BrandForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 58)
        Me.Controls.Add(Me.mOkButton)
        Me.Controls.Add(Me.mBrandCombo)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BrandForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brand Choice"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mBrandCombo As System.Windows.Forms.ComboBox
    Friend WithEvents mOkButton As System.Windows.Forms.Button
End Class
