<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IMPPrintDue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvwDue = New System.Windows.Forms.ListView()
        Me.colInvoice = New System.Windows.Forms.ColumnHeader()
        Me.colDate = New System.Windows.Forms.ColumnHeader()
        Me.colLicense = New System.Windows.Forms.ColumnHeader()
        Me.colMake = New System.Windows.Forms.ColumnHeader()
        Me.colModel = New System.Windows.Forms.ColumnHeader()
        Me.pnlBase1 = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnView = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnlBase1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwDue
        '
        Me.lvwDue.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInvoice, Me.colDate, Me.colLicense, Me.colMake, Me.colModel})
        Me.lvwDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwDue.FullRowSelect = True
        Me.lvwDue.Name = "lvwDue"
        Me.lvwDue.TabIndex = 0
        Me.lvwDue.View = System.Windows.Forms.View.Details
        Me.colInvoice.Text = "Invoice #"
        Me.colInvoice.Width = 90
        Me.colDate.Text = "Impound Date"
        Me.colDate.Width = 130
        Me.colLicense.Text = "License"
        Me.colLicense.Width = 80
        Me.colMake.Text = "Make"
        Me.colMake.Width = 90
        Me.colModel.Text = "Model"
        Me.colModel.Width = 90
        '
        'pnlBase1
        '
        Me.pnlBase1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCount, Me.btnView, Me.btnPrint, Me.btnClose})
        Me.pnlBase1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBase1.Name = "pnlBase1"
        Me.pnlBase1.Size = New System.Drawing.Size(500, 36)
        Me.pnlBase1.TabIndex = 1
        '
        'lblCount
        '
        Me.lblCount.Location = New System.Drawing.Point(8, 10)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(150, 20)
        Me.lblCount.TabIndex = 0
        '
        'btnView
        '
        Me.btnView.Location = New System.Drawing.Point(252, 6)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 1
        Me.btnView.Text = "View"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(333, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Print"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(414, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'IMPPrintDue
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(500, 320)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwDue, Me.pnlBase1})
        Me.MinimizeBox = False
        Me.Name = "IMPPrintDue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.pnlBase1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvwDue As System.Windows.Forms.ListView
    Friend WithEvents colInvoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLicense As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMake As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
