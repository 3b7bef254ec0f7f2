' Declares the fields for a Windows form: an OLE DB connection, a group box, an invoice-number
' text box and label, cancel, add-new and auto-number buttons, a template combo box, and three OLE
' DB adapters with their typed datasets. The constructor builds these through InitializeComponent,
' and Dispose releases the component container before the base form cleans up.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnAutoNumber As System.Windows.Forms.Button
    Friend WithEvents DA_Lien_CA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_Lien_CA1 As TowAdmin.DS_Lien_CA
    Friend WithEvents CAlblData_InvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents cboTemplates As System.Windows.Forms.ComboBox
    Friend WithEvents DA_tbl_TEMPLATE_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TEMPLATE_IMPOUNDS1 As TowAdmin.DS_tbl_TEMPLATE_IMPOUNDS
    Friend WithEvents DA_tbl_TEMPLATE_CHARGES_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TEMPLATE_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_TEMPLATE_CHARGES_IMPOUND

    ''' <summary>
    ''' The fields above stay Nothing until InitializeComponent has run, so any setup code that uses
    ''' them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose call, not during finalization,
        ' when they may already have been collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether disposing is True or False, so the base form always does its own
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub
End Class
