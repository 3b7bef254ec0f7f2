Imports Telerik.WinControls
Imports Telerik.WinControls.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CustomForms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKCIVHR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKCPPIR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWAIVHR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWashington As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWAKing As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWAPasco As System.Windows.Forms.MenuItem
    Friend WithEvents mnuKCIVHRBlank As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPascoNOVI As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomForms))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuClose = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.mnuWashington = New System.Windows.Forms.MenuItem()
        Me.mnuWAKing = New System.Windows.Forms.MenuItem()
        Me.mnuKCIVHR = New System.Windows.Forms.MenuItem()
        Me.mnuKCPPIR = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.mnuWAIVHR = New System.Windows.Forms.MenuItem()
        Me.mnuWAPasco = New System.Windows.Forms.MenuItem()
        Me.mnuPascoNOVI = New System.Windows.Forms.MenuItem()
        Me.mnuKCIVHRBlank = New System.Windows.Forms.MenuItem()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClose, Me.MenuItem4, Me.mnuWashington})
        '
        'mnuClose
        '
        Me.mnuClose.Index = 0
        Me.mnuClose.Text = "Close"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Text = "|"
        '
        'mnuWashington
        '
        Me.mnuWashington.Index = 2
        Me.mnuWashington.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWAKing, Me.mnuWAPasco})
        Me.mnuWashington.Text = "Washington"
        '
        'mnuWAKing
        '
        Me.mnuWAKing.Index = 0
        Me.mnuWAKing.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuKCIVHR, Me.mnuKCIVHRBlank, Me.mnuKCPPIR, Me.MenuItem6, Me.mnuWAIVHR})
        Me.mnuWAKing.Text = "King County"
        '
        'mnuKCIVHR
        '
        Me.mnuKCIVHR.Index = 0
        Me.mnuKCIVHR.Text = "KC Impounded Vehicle Hearing Request"
        '
        'mnuKCPPIR
        '
        Me.mnuKCPPIR.Index = 2
        Me.mnuKCPPIR.Text = "KC Private Property Impound Report"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'mnuWAIVHR
        '
        Me.mnuWAIVHR.Index = 4
        Me.mnuWAIVHR.Text = "WA Impounded Vehicle Hearing Request"
        '
        'mnuWAPasco
        '
        Me.mnuWAPasco.Index = 1
        Me.mnuWAPasco.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPascoNOVI})
        Me.mnuWAPasco.Text = "Pasco"
        '
        'mnuPascoNOVI
        '
        Me.mnuPascoNOVI.Index = 0
        Me.mnuPascoNOVI.Text = "Pasco Notice of Vehicle Impound"
        '
        'mnuKCIVHRBlank
        '
        Me.mnuKCIVHRBlank.Index = 1
        Me.mnuKCIVHRBlank.Text = "KC Impounded Vehicle Hearing Request - Blank"
        '
        'CustomForms
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(170, 20)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "CustomForms"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Additional Forms"
        Me.ControlBox = False
        Me.ResumeLayout(False)

    End Sub
End Class
