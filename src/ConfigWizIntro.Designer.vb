<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigWizIntro
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents lblSteps As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnCancelAll As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblWelcome = New System.Windows.Forms.Label()
        Me.lblSteps = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnCancelAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblWelcome.Location = New System.Drawing.Point(12, 12)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.Size = New System.Drawing.Size(416, 28)
        Me.lblWelcome.Text = "Welcome to the Configuration Wizard"
        '
        'lblSteps
        '
        Me.lblSteps.Location = New System.Drawing.Point(12, 48)
        Me.lblSteps.Name = "lblSteps"
        Me.lblSteps.Size = New System.Drawing.Size(416, 120)
        Me.lblSteps.Text = "The wizard takes you through the information the Tow Administrator needs:" & vbCrLf & vbCrLf & "  Employees" & vbCrLf & "  Trucks" & vbCrLf & "  Private Property Accounts" & vbCrLf & "  Customer Billing Accounts" & vbCrLf & "  Courts" & vbCrLf & vbCrLf & "Press Next to begin."
        '
        'btnCancelAll
        '
        Me.btnCancelAll.ForeColor = System.Drawing.Color.Navy
        Me.btnCancelAll.Location = New System.Drawing.Point(272, 176)
        Me.btnCancelAll.Name = "btnCancelAll"
        Me.btnCancelAll.Size = New System.Drawing.Size(75, 26)
        Me.btnCancelAll.Text = "Cancel"
        '
        'btnNext
        '
        Me.btnNext.ForeColor = System.Drawing.Color.Navy
        Me.btnNext.Location = New System.Drawing.Point(353, 176)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 26)
        Me.btnNext.Text = "Next"
        '
        'ConfigWizIntro
        '
        Me.AcceptButton = Me.btnNext
        Me.CancelButton = Me.btnCancelAll
        Me.ClientSize = New System.Drawing.Size(440, 212)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.lblSteps)
        Me.Controls.Add(Me.btnCancelAll)
        Me.Controls.Add(Me.btnNext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigWizIntro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TALVETIA Tow Administrator Configuration Wizard"
        Me.ResumeLayout(False)
    End Sub

End Class
