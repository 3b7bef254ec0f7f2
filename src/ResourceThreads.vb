' Declares the fields of a Windows Forms form that reaches an OLE DB database through data
' adapters, their commands and typed datasets, plus a few private flags and counters. Each
' table-named adapter is declared beside select, insert, update and delete commands and a dataset
' of its own type. The COUNT adapters are declared with only select commands. Because the class is
' Partial, other declarations of ResourceThreads can add members that use these fields.
Imports System.Data.OleDb
Imports System.Math
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports Telerik.WinControls.UI
Imports TowAdmin.ExtensionMethods
Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private string field; like any String field it is Nothing until assigned.
    ''' </summary>
    Private MyQueryType As String
    ''' <summary>
    ''' An OleDbDataAdapter fills a dataset through its SelectCommand and writes changed rows back
    ''' through its InsertCommand, UpdateCommand and DeleteCommand. WithEvents lets Handles clauses
    ''' attach to the adapter's events, such as RowUpdated.
    ''' </summary>
    Friend WithEvents DA_tbl_DISPATCH As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_DISPATCH1 As TowAdmin.DS_tbl_DISPATCH
    Friend WithEvents DA_tbl_RC_DATA As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand24 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_RC_DATA1 As TowAdmin.DS_tbl_RC_DATA
    Friend WithEvents DA_tbl_WS_TOWWEB As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_WS_TOWWEB1 As TowAdmin.DS_tbl_WS_TOWWEB

    ''' <summary>
    ''' A Date field holds Date.MinValue (midnight, 1 January 0001) until it is assigned.
    ''' </summary>
    Private MyDate As Date
    ''' <summary>
    ''' Boolean fields start as False and the Integer retry field starts at 0, so every flag in this
    ''' group is off until code sets it.
    ''' </summary>
    Private MyDBLockedProceed As Boolean
    Private MyDBLocked As Boolean
    Private MyDBLockedPause As Boolean
    Private MyDBLockedRetry As Integer

    Friend WithEvents DA_tbl_EMPLOYEE As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TRUCK1 As TowAdmin.DS_tbl_TRUCK
    Friend WithEvents DS_tbl_EMPLOYEE1 As TowAdmin.DS_tbl_EMPLOYEE
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DA_tbl_TRUCK As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Starts at 0, like any Integer field.
    ''' </summary>
    Private MyLoopCount As Integer

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' OleDbDataAdapter.Fill opens a closed connection and closes it again afterwards. If the
    ''' connection is already open, Fill leaves it open.
    ''' </summary>
    Friend WithEvents oConnTowAdmin As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_DSP_Find1 As TowAdmin.DS_DSP_Find
    Friend WithEvents DS_Tasks1 As TowAdmin.DS_Tasks
    ''' <summary>
    ''' Each COUNT adapter is declared next to a single select command, so these fields support
    ''' reading but no insert, update or delete.
    ''' </summary>
    Friend WithEvents DA_COUNT_qry_IMPOUND_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_COUNT_qry_IMPOUND_INFO1 As TowAdmin.DS_COUNT_qry_IMPOUND_INFO
    Friend WithEvents DA_COUNT_qry_TRANSPORT_INFO As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_COUNT_qry_TRANSPORT_INFO1 As TowAdmin.DS_COUNT_qry_TRANSPORT_INFO
    Friend WithEvents DA_COUNT_tbl_DISPATCH As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_COUNT_tbl_DISPATCH1 As TowAdmin.DS_COUNT_tbl_DISPATCH
    Friend WithEvents DA_COUNT_tbl_TASKS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_COUNT_tbl_TASKS1 As TowAdmin.DS_COUNT_tbl_TASKS
    Friend WithEvents DA_tbl_TASKS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DS_tbl_TASKS1 As TowAdmin.DS_tbl_TASKS
    Friend WithEvents DA_tbl_TXTMSGS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_TXTMSGS1 As TowAdmin.DS_tbl_TXTMSGS
    Friend WithEvents DA_tbl_IMPOUNDS As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    ''' <summary>
    ''' A second instance of the same dataset type as DS_tbl_TASKS1, so two independent sets of task
    ''' rows can be held at once.
    ''' </summary>
    Friend WithEvents DS_tbl_TASKS2 As TowAdmin.DS_tbl_TASKS
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand

End Class
