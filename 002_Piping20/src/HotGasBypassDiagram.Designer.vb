<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HotGasBypassDiagram
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pbxHotGasBypassDiagram As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HotGasBypassDiagram))
        Me.pbxHotGasBypassDiagram = New System.Windows.Forms.PictureBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuPrint = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        CType(Me.pbxHotGasBypassDiagram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pbxHotGasBypassDiagram
        '
        Me.pbxHotGasBypassDiagram.BackgroundImage = CType(resources.GetObject("pbxHotGasBypassDiagram.BackgroundImage"), System.Drawing.Image)
        Me.pbxHotGasBypassDiagram.Location = New System.Drawing.Point(0, 0)
        Me.pbxHotGasBypassDiagram.Name = "pbxHotGasBypassDiagram"
        Me.pbxHotGasBypassDiagram.Size = New System.Drawing.Size(512, 424)
        Me.pbxHotGasBypassDiagram.TabIndex = 0
        Me.pbxHotGasBypassDiagram.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrint, Me.mnuExit})
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 0
        Me.mnuPrint.Text = "&Print"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 1
        Me.mnuExit.Text = "&Exit"
        '
        'HotGasBypassDiagram
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 417)
        Me.Controls.Add(Me.pbxHotGasBypassDiagram)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "HotGasBypassDiagram"
        Me.Text = "Hot Gas Bypass Diagram"
        CType(Me.pbxHotGasBypassDiagram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
