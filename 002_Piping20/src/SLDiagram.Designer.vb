<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SLDiagram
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
    Friend WithEvents pBxSuctionLineDiag As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents mnuSLDiagram As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSLDiagramExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SLDiagram))
        Me.pBxSuctionLineDiag = New System.Windows.Forms.PictureBox
        Me.mnuSLDiagram = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuSLDiagramExit = New System.Windows.Forms.MenuItem
        CType(Me.pBxSuctionLineDiag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pBxSuctionLineDiag
        '
        Me.pBxSuctionLineDiag.Image = CType(resources.GetObject("pBxSuctionLineDiag.Image"), System.Drawing.Image)
        Me.pBxSuctionLineDiag.Location = New System.Drawing.Point(0, 0)
        Me.pBxSuctionLineDiag.Name = "pBxSuctionLineDiag"
        Me.pBxSuctionLineDiag.Size = New System.Drawing.Size(600, 424)
        Me.pBxSuctionLineDiag.TabIndex = 0
        Me.pBxSuctionLineDiag.TabStop = False
        '
        'mnuSLDiagram
        '
        Me.mnuSLDiagram.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrint, Me.mnuSLDiagramExit})
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 0
        Me.mnuPrint.Text = "&Print"
        '
        'mnuSLDiagramExit
        '
        Me.mnuSLDiagramExit.Index = 1
        Me.mnuSLDiagramExit.Text = "&Exit"
        '
        'SLDiagram
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(600, 414)
        Me.Controls.Add(Me.pBxSuctionLineDiag)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuSLDiagram
        Me.Name = "SLDiagram"
        Me.Text = "Suction Line Diagram"
        CType(Me.pBxSuctionLineDiag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
