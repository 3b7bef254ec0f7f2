<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IMPPrintAuction
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDate As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents lblSort As Label
    Friend WithEvents cboFirst As ComboBox
    Friend WithEvents btnPrintAuction As Button
    Friend WithEvents btnPrintIncident As Button
    Friend WithEvents btnClose As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.lblSort = New System.Windows.Forms.Label()
        Me.cboFirst = New System.Windows.Forms.ComboBox()
        Me.btnPrintAuction = New System.Windows.Forms.Button()
        Me.btnPrintIncident = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(12, 15)
        Me.lblDate.Size = New System.Drawing.Size(70, 20)
        Me.lblDate.Text = "Date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(88, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(121, 20)
        '
        'lblSort
        '
        Me.lblSort.Location = New System.Drawing.Point(12, 45)
        Me.lblSort.Size = New System.Drawing.Size(70, 20)
        Me.lblSort.Text = "Sort By"
        '
        'cboFirst
        '
        Me.cboFirst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFirst.Items.AddRange(New Object() {"INVOICE #", "MAKE", "MODEL", "YEAR", "LOT #"})
        Me.cboFirst.Location = New System.Drawing.Point(88, 42)
        Me.cboFirst.Name = "cboFirst"
        Me.cboFirst.Size = New System.Drawing.Size(121, 21)
        '
        'btnPrintAuction
        '
        Me.btnPrintAuction.Location = New System.Drawing.Point(230, 10)
        Me.btnPrintAuction.Name = "btnPrintAuction"
        Me.btnPrintAuction.Size = New System.Drawing.Size(150, 26)
        Me.btnPrintAuction.Text = "Auction Report"
        '
        'btnPrintIncident
        '
        Me.btnPrintIncident.Location = New System.Drawing.Point(230, 40)
        Me.btnPrintIncident.Name = "btnPrintIncident"
        Me.btnPrintIncident.Size = New System.Drawing.Size(150, 26)
        Me.btnPrintIncident.Text = "Incident Report"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(230, 76)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(150, 26)
        Me.btnClose.Text = "Close"
        '
        'IMPPrintAuction
        '
        Me.ClientSize = New System.Drawing.Size(394, 114)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDate, Me.DateTimePicker1, Me.lblSort, Me.cboFirst, Me.btnPrintAuction, Me.btnPrintIncident, Me.btnClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "IMPPrintAuction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Criteria for Auction and Incident Reports"
        Me.ResumeLayout(False)

    End Sub

End Class
