Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.Drawing.Printing
Imports Telerik.Windows.Documents.Fixed

Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Font implements IDisposable, so a font assigned here keeps its native handle until it is
    ''' disposed, and replacing it without disposing the old one leaves that handle to the
    ''' finalizer.
    ''' </summary>
    Private printFont As System.Drawing.Font
    ''' <summary>
    ''' A StreamReader keeps its file open until it is closed or disposed. Until then the file can
    ''' stay locked for other writers.
    ''' </summary>
    Private streamToPrint As StreamReader
    ''' <summary>
    ''' As a class-level Dim this field is Private, and it stays 0 until it is assigned.
    ''' </summary>
    Dim cvTrayValue As Integer
    ''' <summary>
    ''' Disposing this container disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these fields visible to the whole assembly, and WithEvents means any Handles
    ''' clause bound to a field is attached when the field is assigned and detached when it is set
    ''' to another object or to Nothing.
    ''' </summary>
    Friend WithEvents DA_qry_TRANSPORT_PRINT_DATA As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand20 As OleDb.OleDbCommand
    ''' <summary>
    ''' Unlike the other typed datasets here, this one is named with its TowAdmin namespace; each
    ''' such field is one instance, with its own tables and row states.
    ''' </summary>
    Friend WithEvents DS_qry_TRANSPORT_PRINT_DATA1 As TowAdmin.DS_qry_TRANSPORT_PRINT_DATA
    Friend WithEvents DA_qry_CHARGES_IMPOUND_TOTAL As OleDb.OleDbDataAdapter
    Friend WithEvents DA_qry_PAYMENTS_IMPOUND_TOTAL As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As OleDb.OleDbCommand
    Friend WithEvents DS_qry_CHARGES_IMPOUND_TOTAL1 As DS_qry_CHARGES_IMPOUND_TOTAL
    Friend WithEvents OleDbSelectCommand7 As OleDb.OleDbCommand
    Friend WithEvents DS_qry_PAYMENTS_IMPOUND_TOTAL1 As DS_qry_PAYMENTS_IMPOUND_TOTAL
    Friend WithEvents DA_qry_CHARGES_TRANSPORT_TOTAL As OleDb.OleDbDataAdapter
    Friend WithEvents DA_qry_PAYMENTS_TRANSPORT_TOTAL As OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_DISPATCH As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_DISPATCH1 As DS_tbl_DISPATCH
    ''' <summary>
    ''' An adapter's Fill runs its select command and, if the connection was closed, opens it and
    ''' closes it again afterward, while an already open connection is left open.
    ''' </summary>
    Friend WithEvents DA_Print_Update_Impounds As OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_PRINT_NOTICE_OF_IMPOUND As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_PRINT_NOTICE_OF_IMPOUND1 As DS_tbl_PRINT_NOTICE_OF_IMPOUND
    Friend WithEvents DA_tbl_PRINT_NOTICE_OF_CUSTODY As OleDb.OleDbDataAdapter
    Friend WithEvents DA_tbl_PRINT_AVR As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As OleDb.OleDbCommand
    ''' <summary>
    ''' OleDb text commands bind parameters by position, not by name, so parameters must be added in
    ''' the same order as the question-mark placeholders in the command text.
    ''' </summary>
    Friend WithEvents OleDbInsertCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_NOTICE_OF_CUSTODY1 As DS_tbl_PRINT_NOTICE_OF_CUSTODY
    Friend WithEvents OleDbSelectCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As OleDb.OleDbCommand
    Friend WithEvents DS_tbl_PRINT_AVR1 As DS_tbl_PRINT_AVR
    Friend WithEvents OleDbSelectCommand3 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As OleDb.OleDbCommand
    ''' <summary>
    ''' This is a second instance of DS_tbl_LIEN_CA, next to DS_tbl_LIEN_CA1. Each holds its own
    ''' rows and its own row states.
    ''' </summary>
    Friend WithEvents DS_tbl_LIEN_CA2 As DS_tbl_LIEN_CA
    ''' <summary>
    ''' When Update runs, each Added, Modified or Deleted row is sent through the insert, update or
    ''' delete command in turn, and a row whose state needs a command that is not set makes Update
    ''' throw.
    ''' </summary>
    Friend WithEvents DA_tbl_LIEN_IN As OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_LIEN_IN1 As DS_tbl_LIEN_IN
    ''' <summary>
    ''' This is a second instance of DS_tbl_LIEN_IN. Data loaded into DS_tbl_LIEN_IN1 is not visible
    ''' here.
    ''' </summary>
    Friend WithEvents DS_tbl_LIEN_IN2 As DS_tbl_LIEN_IN
    Friend WithEvents DA_tbl_IMPOUNDS As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand22 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As OleDb.OleDbCommand
    ''' <summary>
    ''' After a successful Update the adapter accepts changes by default, so the rows become
    ''' Unchanged and a second Update on the same dataset sends nothing.
    ''' </summary>
    Friend WithEvents DS_tbl_IMPOUNDS1 As DS_tbl_IMPOUNDS
    Friend WithEvents OleDbSelectCommand21 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand15 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand13 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand10 As OleDb.OleDbCommand
    Friend WithEvents DA_tbl_CHARGES As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand23 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As OleDb.OleDbCommand
    ''' <summary>
    ''' Filling a table that already holds rows refreshes rows with a matching primary key and
    ''' appends the rest, so without a key or a Clear a repeated Fill duplicates rows.
    ''' </summary>
    Friend WithEvents DS_tbl_CHARGES1 As DS_tbl_CHARGES
    Friend WithEvents DA_tbl_CHARGES_IMPOUND As OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand24 As OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand13 As OleDb.OleDbCommand
    Friend WithEvents DS_tbl_CHARGES_IMPOUND1 As DS_tbl_CHARGES_IMPOUND
    Friend WithEvents DA_tbl_PRINT_LOG As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' A command takes part in Fill or Update only once it is assigned to one of an adapter's
    ''' command properties; a declared command runs nothing on its own.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand25 As OleDb.OleDbCommand

End Class
