<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Reminder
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblReminder As System.Windows.Forms.Label
    Friend WithEvents btnDismiss As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblReminder = New System.Windows.Forms.Label()
        Me.btnDismiss = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblReminder
        '
        Me.lblReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReminder.ForeColor = System.Drawing.Color.Navy
        Me.lblReminder.Location = New System.Drawing.Point(12, 9)
        Me.lblReminder.Name = "lblReminder"
        Me.lblReminder.Size = New System.Drawing.Size(276, 40)
        Me.lblReminder.TabIndex = 0
        Me.lblReminder.Text = "You have tasks or appointments that are due. See the Resources tab."
        '
        'btnDismiss
        '
        Me.btnDismiss.Location = New System.Drawing.Point(213, 55)
        Me.btnDismiss.Name = "btnDismiss"
        Me.btnDismiss.Size = New System.Drawing.Size(75, 26)
        Me.btnDismiss.TabIndex = 1
        Me.btnDismiss.Text = "Dismiss"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Reminder
        '
        Me.ClientSize = New System.Drawing.Size(300, 90)
        Me.Controls.Add(Me.btnDismiss)
        Me.Controls.Add(Me.lblReminder)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Reminder"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reminder"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
