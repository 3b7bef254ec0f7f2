<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QBInstructions
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTerms As System.Windows.Forms.TextBox
    Friend WithEvents btnAgree As System.Windows.Forms.Button
    Friend WithEvents btnDecline As System.Windows.Forms.Button
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtTerms = New System.Windows.Forms.TextBox()
        Me.btnAgree = New System.Windows.Forms.Button()
        Me.btnDecline = New System.Windows.Forms.Button()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.SuspendLayout()
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(8, 8)
        Me.txtTerms.Multiline = True
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.ReadOnly = True
        Me.txtTerms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTerms.Size = New System.Drawing.Size(464, 240)
        Me.txtTerms.TabIndex = 0
        Me.txtTerms.Text = "Export to QuickBooks writes the chosen invoices and payments to an IIF file (TA_QB_<date>.iif) in the export location." & vbCrLf & vbCrLf & _
            "- Back up your QuickBooks company file before you import an IIF file (File > Utilities > Import > IIF Files)." & vbCrLf & _
            "- The accounts, customers and items named under Configuration > Default Accounts must exist in QuickBooks." & vbCrLf & _
            "- QuickBooks does not check an IIF file for duplicates: export each invoice and payment once. The export history lists what was exported." & vbCrLf & _
            "- Review the imported transactions in QuickBooks; the Tow Administrator records remain the source of the amounts." & vbCrLf & vbCrLf & _
            "Choose I Agree to use the export."
        '
        'btnAgree
        '
        Me.btnAgree.Location = New System.Drawing.Point(264, 256)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(100, 26)
        Me.btnAgree.TabIndex = 1
        Me.btnAgree.Text = "I Agree"
        '
        'btnDecline
        '
        Me.btnDecline.Location = New System.Drawing.Point(372, 256)
        Me.btnDecline.Name = "btnDecline"
        Me.btnDecline.Size = New System.Drawing.Size(100, 26)
        Me.btnDecline.TabIndex = 2
        Me.btnDecline.Text = "I Do Not Agree"
        '
        'QBInstructions
        '
        Me.AcceptButton = Me.btnAgree
        Me.CancelButton = Me.btnDecline
        Me.ClientSize = New System.Drawing.Size(480, 290)
        Me.Controls.Add(Me.txtTerms)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.btnDecline)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QBInstructions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QuickBooks Export: Terms of Use and Caveats"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
