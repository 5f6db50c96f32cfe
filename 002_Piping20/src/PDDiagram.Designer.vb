<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDDiagram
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
    Friend WithEvents pBxCompPumpDwnDiag As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents mnuPDDiagram As System.Windows.Forms.MainMenu
    Friend WithEvents mnuPDDiagramExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PDDiagram))
        Me.pBxCompPumpDwnDiag = New System.Windows.Forms.PictureBox
        Me.mnuPDDiagram = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuPDDiagramExit = New System.Windows.Forms.MenuItem
        CType(Me.pBxCompPumpDwnDiag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pBxCompPumpDwnDiag
        '
        Me.pBxCompPumpDwnDiag.Image = CType(resources.GetObject("pBxCompPumpDwnDiag.Image"), System.Drawing.Image)
        Me.pBxCompPumpDwnDiag.Location = New System.Drawing.Point(0, 0)
        Me.pBxCompPumpDwnDiag.Name = "pBxCompPumpDwnDiag"
        Me.pBxCompPumpDwnDiag.Size = New System.Drawing.Size(600, 424)
        Me.pBxCompPumpDwnDiag.TabIndex = 0
        Me.pBxCompPumpDwnDiag.TabStop = False
        '
        'mnuPDDiagram
        '
        Me.mnuPDDiagram.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrint, Me.mnuPDDiagramExit})
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 0
        Me.mnuPrint.Text = "&Print"
        '
        'mnuPDDiagramExit
        '
        Me.mnuPDDiagramExit.Index = 1
        Me.mnuPDDiagramExit.Text = "&Exit"
        '
        'PDDiagram
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 414)
        Me.Controls.Add(Me.pBxCompPumpDwnDiag)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuPDDiagram
        Me.Name = "PDDiagram"
        Me.Text = "PDDiagram"
        CType(Me.pBxCompPumpDwnDiag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
