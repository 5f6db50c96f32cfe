Partial Public Class CalcXmlTest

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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblstrXmlFileName As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKeyLookUpFdName As System.Windows.Forms.TextBox
    Friend WithEvents txtKeyLookUp As System.Windows.Forms.TextBox
    Friend WithEvents txtLookUpValue As System.Windows.Forms.TextBox
    Friend WithEvents txtDSTableName As System.Windows.Forms.TextBox
    Friend WithEvents txtstrXmlFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtstrXsdFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnLookUp As System.Windows.Forms.Button
    Friend WithEvents lblGTRow0 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow1 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow3 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow2 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow4 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow5 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow5 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow4 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow2 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow3 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow1 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow0 As System.Windows.Forms.Label
    Friend WithEvents lblLTRow6 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblGTRow6 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblstrXmlFileName = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtKeyLookUpFdName = New System.Windows.Forms.TextBox
        Me.txtKeyLookUp = New System.Windows.Forms.TextBox
        Me.txtLookUpValue = New System.Windows.Forms.TextBox
        Me.txtDSTableName = New System.Windows.Forms.TextBox
        Me.txtstrXmlFileName = New System.Windows.Forms.TextBox
        Me.txtstrXsdFileName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblGTRow0 = New System.Windows.Forms.Label
        Me.lblGTRow1 = New System.Windows.Forms.Label
        Me.lblGTRow3 = New System.Windows.Forms.Label
        Me.lblGTRow2 = New System.Windows.Forms.Label
        Me.lblGTRow4 = New System.Windows.Forms.Label
        Me.lblGTRow5 = New System.Windows.Forms.Label
        Me.lblLTRow5 = New System.Windows.Forms.Label
        Me.lblLTRow4 = New System.Windows.Forms.Label
        Me.lblLTRow2 = New System.Windows.Forms.Label
        Me.lblLTRow3 = New System.Windows.Forms.Label
        Me.lblLTRow1 = New System.Windows.Forms.Label
        Me.lblLTRow0 = New System.Windows.Forms.Label
        Me.btnLookUp = New System.Windows.Forms.Button
        Me.lblLTRow6 = New System.Windows.Forms.Label
        Me.lblGTRow6 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "KeyLookUpFdName"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "KeyLookUp"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "LookUpValue"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "DSTableName"
        '
        'lblstrXmlFileName
        '
        Me.lblstrXmlFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstrXmlFileName.Location = New System.Drawing.Point(8, 168)
        Me.lblstrXmlFileName.Name = "lblstrXmlFileName"
        Me.lblstrXmlFileName.Size = New System.Drawing.Size(136, 23)
        Me.lblstrXmlFileName.TabIndex = 4
        Me.lblstrXmlFileName.Text = "strXmlFileName"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 23)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "strXsdFileName"
        '
        'txtKeyLookUpFdName
        '
        Me.txtKeyLookUpFdName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyLookUpFdName.Location = New System.Drawing.Point(160, 40)
        Me.txtKeyLookUpFdName.Name = "txtKeyLookUpFdName"
        Me.txtKeyLookUpFdName.Size = New System.Drawing.Size(256, 20)
        Me.txtKeyLookUpFdName.TabIndex = 6
        Me.txtKeyLookUpFdName.Text = "PressureAbs"
        '
        'txtKeyLookUp
        '
        Me.txtKeyLookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKeyLookUp.Location = New System.Drawing.Point(160, 72)
        Me.txtKeyLookUp.Name = "txtKeyLookUp"
        Me.txtKeyLookUp.Size = New System.Drawing.Size(248, 20)
        Me.txtKeyLookUp.TabIndex = 7
        Me.txtKeyLookUp.Text = "Enter Number Here"
        '
        'txtLookUpValue
        '
        Me.txtLookUpValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLookUpValue.Location = New System.Drawing.Point(160, 104)
        Me.txtLookUpValue.Name = "txtLookUpValue"
        Me.txtLookUpValue.Size = New System.Drawing.Size(248, 20)
        Me.txtLookUpValue.TabIndex = 8
        Me.txtLookUpValue.Text = "PressureAbs"
        '
        'txtDSTableName
        '
        Me.txtDSTableName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDSTableName.Location = New System.Drawing.Point(160, 136)
        Me.txtDSTableName.Name = "txtDSTableName"
        Me.txtDSTableName.Size = New System.Drawing.Size(248, 20)
        Me.txtDSTableName.TabIndex = 9
        Me.txtDSTableName.Text = "PropR22A"
        '
        'txtstrXmlFileName
        '
        Me.txtstrXmlFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrXmlFileName.Location = New System.Drawing.Point(160, 168)
        Me.txtstrXmlFileName.Name = "txtstrXmlFileName"
        Me.txtstrXmlFileName.Size = New System.Drawing.Size(248, 20)
        Me.txtstrXmlFileName.TabIndex = 10
        Me.txtstrXmlFileName.Text = "PropR22A.xml"
        '
        'txtstrXsdFileName
        '
        Me.txtstrXsdFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtstrXsdFileName.Location = New System.Drawing.Point(160, 208)
        Me.txtstrXsdFileName.Name = "txtstrXsdFileName"
        Me.txtstrXsdFileName.Size = New System.Drawing.Size(248, 20)
        Me.txtstrXsdFileName.TabIndex = 11
        Me.txtstrXsdFileName.Text = "PropR22A.xsd"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(432, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 23)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Greater Then"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(576, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 23)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Less Then"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(432, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 23)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Row 0:"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(432, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 23)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Row 1:"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(432, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 23)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Row 2:"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(432, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 23)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Row 3:"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(432, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 23)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Row 4:"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(432, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 23)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Row 5:"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(568, 216)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 23)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "Row 5:"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(568, 184)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 23)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Row 4:"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(568, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 23)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Row 3:"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(568, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 23)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "Row 2:"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(568, 72)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 23)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "Row 1:"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(568, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 23)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Row 0:"
        '
        'lblGTRow0
        '
        Me.lblGTRow0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow0.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow0.Location = New System.Drawing.Point(496, 40)
        Me.lblGTRow0.Name = "lblGTRow0"
        Me.lblGTRow0.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow0.TabIndex = 26
        Me.lblGTRow0.Text = "GT0"
        '
        'lblGTRow1
        '
        Me.lblGTRow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow1.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow1.Location = New System.Drawing.Point(496, 72)
        Me.lblGTRow1.Name = "lblGTRow1"
        Me.lblGTRow1.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow1.TabIndex = 27
        Me.lblGTRow1.Text = "GT1"
        '
        'lblGTRow3
        '
        Me.lblGTRow3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow3.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow3.Location = New System.Drawing.Point(496, 144)
        Me.lblGTRow3.Name = "lblGTRow3"
        Me.lblGTRow3.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow3.TabIndex = 28
        Me.lblGTRow3.Text = "GT3"
        '
        'lblGTRow2
        '
        Me.lblGTRow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow2.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow2.Location = New System.Drawing.Point(496, 112)
        Me.lblGTRow2.Name = "lblGTRow2"
        Me.lblGTRow2.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow2.TabIndex = 29
        Me.lblGTRow2.Text = "GT2"
        '
        'lblGTRow4
        '
        Me.lblGTRow4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow4.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow4.Location = New System.Drawing.Point(496, 184)
        Me.lblGTRow4.Name = "lblGTRow4"
        Me.lblGTRow4.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow4.TabIndex = 30
        Me.lblGTRow4.Text = "GT4"
        '
        'lblGTRow5
        '
        Me.lblGTRow5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow5.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow5.Location = New System.Drawing.Point(496, 216)
        Me.lblGTRow5.Name = "lblGTRow5"
        Me.lblGTRow5.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow5.TabIndex = 31
        Me.lblGTRow5.Text = "GT5"
        '
        'lblLTRow5
        '
        Me.lblLTRow5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow5.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow5.Location = New System.Drawing.Point(632, 216)
        Me.lblLTRow5.Name = "lblLTRow5"
        Me.lblLTRow5.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow5.TabIndex = 37
        Me.lblLTRow5.Text = "LT5"
        '
        'lblLTRow4
        '
        Me.lblLTRow4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow4.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow4.Location = New System.Drawing.Point(632, 184)
        Me.lblLTRow4.Name = "lblLTRow4"
        Me.lblLTRow4.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow4.TabIndex = 36
        Me.lblLTRow4.Text = "LT4"
        '
        'lblLTRow2
        '
        Me.lblLTRow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow2.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow2.Location = New System.Drawing.Point(632, 112)
        Me.lblLTRow2.Name = "lblLTRow2"
        Me.lblLTRow2.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow2.TabIndex = 35
        Me.lblLTRow2.Text = "LT2"
        '
        'lblLTRow3
        '
        Me.lblLTRow3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow3.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow3.Location = New System.Drawing.Point(632, 144)
        Me.lblLTRow3.Name = "lblLTRow3"
        Me.lblLTRow3.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow3.TabIndex = 34
        Me.lblLTRow3.Text = "LT3"
        '
        'lblLTRow1
        '
        Me.lblLTRow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow1.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow1.Location = New System.Drawing.Point(632, 72)
        Me.lblLTRow1.Name = "lblLTRow1"
        Me.lblLTRow1.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow1.TabIndex = 33
        Me.lblLTRow1.Text = "LT1"
        '
        'lblLTRow0
        '
        Me.lblLTRow0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow0.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow0.Location = New System.Drawing.Point(632, 40)
        Me.lblLTRow0.Name = "lblLTRow0"
        Me.lblLTRow0.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow0.TabIndex = 32
        Me.lblLTRow0.Text = "LT0"
        '
        'btnLookUp
        '
        Me.btnLookUp.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLookUp.ForeColor = System.Drawing.Color.ForestGreen
        Me.btnLookUp.Location = New System.Drawing.Point(264, 256)
        Me.btnLookUp.Name = "btnLookUp"
        Me.btnLookUp.Size = New System.Drawing.Size(88, 23)
        Me.btnLookUp.TabIndex = 38
        Me.btnLookUp.Text = "&Look Up"
        '
        'lblLTRow6
        '
        Me.lblLTRow6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLTRow6.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLTRow6.Location = New System.Drawing.Point(632, 248)
        Me.lblLTRow6.Name = "lblLTRow6"
        Me.lblLTRow6.Size = New System.Drawing.Size(48, 23)
        Me.lblLTRow6.TabIndex = 42
        Me.lblLTRow6.Text = "LT6"
        '
        'lblGTRow6
        '
        Me.lblGTRow6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTRow6.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGTRow6.Location = New System.Drawing.Point(496, 248)
        Me.lblGTRow6.Name = "lblGTRow6"
        Me.lblGTRow6.Size = New System.Drawing.Size(48, 23)
        Me.lblGTRow6.TabIndex = 41
        Me.lblGTRow6.Text = "GT6"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(568, 248)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 23)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Row 6:"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(432, 248)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 23)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "Row 6:"
        '
        'CalcXmlTest
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 310)
        Me.Controls.Add(Me.lblLTRow6)
        Me.Controls.Add(Me.lblGTRow6)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.btnLookUp)
        Me.Controls.Add(Me.lblLTRow5)
        Me.Controls.Add(Me.lblLTRow4)
        Me.Controls.Add(Me.lblLTRow2)
        Me.Controls.Add(Me.lblLTRow3)
        Me.Controls.Add(Me.lblLTRow1)
        Me.Controls.Add(Me.lblLTRow0)
        Me.Controls.Add(Me.lblGTRow5)
        Me.Controls.Add(Me.lblGTRow4)
        Me.Controls.Add(Me.lblGTRow2)
        Me.Controls.Add(Me.lblGTRow3)
        Me.Controls.Add(Me.lblGTRow1)
        Me.Controls.Add(Me.lblGTRow0)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtstrXsdFileName)
        Me.Controls.Add(Me.txtstrXmlFileName)
        Me.Controls.Add(Me.txtDSTableName)
        Me.Controls.Add(Me.txtLookUpValue)
        Me.Controls.Add(Me.txtKeyLookUp)
        Me.Controls.Add(Me.txtKeyLookUpFdName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblstrXmlFileName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "CalcXmlTest"
        Me.Text = "CalcXmlTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
