' Declares a Windows Form that edits security settings, holding a database connection, data
' adapter, commands, typed datasets and labels as form-level fields. The constructor calls
' InitializeComponent, and Dispose releases the component container before handing off to the base
' form.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class SecurityEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these objects' events, and Friend
    ''' makes them reachable from the rest of the assembly; each stays Nothing until assigned.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents lblSECAlias As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECConfigEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchAdd As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchDelete As System.Windows.Forms.Label
    Friend WithEvents lblSECDispatchEdit As System.Windows.Forms.Label
    Friend WithEvents lblSECFinancial As System.Windows.Forms.Label
    Friend WithEvents lblSECFirst As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_COMPANY_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_COMPANY_INFO1 As DS_tbl_COMPANY_INFO
    Friend WithEvents btnResetPassword As System.Windows.Forms.Button
    Friend WithEvents lblPasswordExpiration As System.Windows.Forms.Label
    Friend WithEvents lblSECPasswordExpiration As System.Windows.Forms.Label
    Friend WithEvents DS_tbl_SECLOG1 As DS_tbl_SECLOG

#Region "Initialization"

    ''' <summary>
    ''' InitializeComponent must run first, since every field above starts as Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True.
        If disposing Then
            ' The container can be Nothing, so it is checked before Dispose.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

#End Region
End Class
