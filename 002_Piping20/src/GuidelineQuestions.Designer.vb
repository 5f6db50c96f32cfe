Partial Class GuidelineQuestions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GuidelineQuestions))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstQuestion = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnViewTopic = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblDiagrams = New System.Windows.Forms.Label
        Me.cmbDiagrams = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(72, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose a topic"
        '
        'lstQuestion
        '
        Me.lstQuestion.Font = New System.Drawing.Font("Georgia", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstQuestion.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lstQuestion.ItemHeight = 16
        Me.lstQuestion.Location = New System.Drawing.Point(40, 80)
        Me.lstQuestion.Name = "lstQuestion"
        Me.lstQuestion.Size = New System.Drawing.Size(328, 116)
        Me.lstQuestion.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(16, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Double click on the selection or click on the selection and then click View Topic" & _
            ""
        '
        'btnViewTopic
        '
        Me.btnViewTopic.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewTopic.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewTopic.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnViewTopic.Location = New System.Drawing.Point(56, 272)
        Me.btnViewTopic.Name = "btnViewTopic"
        Me.btnViewTopic.Size = New System.Drawing.Size(96, 23)
        Me.btnViewTopic.TabIndex = 3
        Me.btnViewTopic.Text = "&View Topic"
        Me.btnViewTopic.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.MidnightBlue
        Me.btnClose.Location = New System.Drawing.Point(256, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "C&lose"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblDiagrams
        '
        Me.lblDiagrams.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiagrams.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblDiagrams.Location = New System.Drawing.Point(40, 16)
        Me.lblDiagrams.Name = "lblDiagrams"
        Me.lblDiagrams.Size = New System.Drawing.Size(104, 23)
        Me.lblDiagrams.TabIndex = 5
        Me.lblDiagrams.Text = "Diagrams"
        '
        'cmbDiagrams
        '
        Me.cmbDiagrams.Items.AddRange(New Object() {"Pump Down", "Suction Line", "Hot Gas Bypass", "Double Suction Riser"})
        Me.cmbDiagrams.Location = New System.Drawing.Point(168, 16)
        Me.cmbDiagrams.Name = "cmbDiagrams"
        Me.cmbDiagrams.Size = New System.Drawing.Size(200, 21)
        Me.cmbDiagrams.TabIndex = 6
        Me.cmbDiagrams.Text = "Please Select Diagram."
        '
        'GuidelineQuestions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MidnightBlue
        Me.ClientSize = New System.Drawing.Size(424, 326)
        Me.Controls.Add(Me.cmbDiagrams)
        Me.Controls.Add(Me.lblDiagrams)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnViewTopic)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstQuestion)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "GuidelineQuestions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnViewTopic As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lstQuestion As System.Windows.Forms.ListBox
    Friend WithEvents lblDiagrams As System.Windows.Forms.Label
    Friend WithEvents cmbDiagrams As System.Windows.Forms.ComboBox
End Class
