' Declares the controls and data objects behind the main form's calendar area, together with a few
' menu items and state labels. The calendar area has an appointments part and a tasks part, and
' each has add, edit and delete buttons, a list view with its own column headers, and a filter row
' made of a label, combo box, text box, button and check box. An OleDb data adapter, a select
' command and a typed dataset serve the tasks data. Every field is Friend WithEvents, so any
' Handles clause in the class follows the object the field currently holds. Each field is Nothing
' until something assigns it, and using it before then throws NullReferenceException.
Imports TowAdmin.MyLibrary
Imports System.Drawing
Imports TowAdmin.MyLibrary.FormValidator

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form
#Region "Form Definition not to be copied to other Partial parts"

  ''' <summary>
  ''' Assigning a new MenuItem to a WithEvents field detaches handlers from the old item and
  ''' attaches them to the new one, so replacing an item at run time keeps its Click handling.
  ''' </summary>
  Friend WithEvents mnuREG668 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuREG684 As System.Windows.Forms.MenuItem
  Friend WithEvents mnuREG686 As System.Windows.Forms.MenuItem
  Friend WithEvents FNDIMPlblStateData As System.Windows.Forms.Label
  Friend WithEvents IMPlblVehicleInfoState As System.Windows.Forms.Label
  Friend WithEvents INVlblVehicleStateData As System.Windows.Forms.Label
  Friend WithEvents IMPlblReleaseAliasData As System.Windows.Forms.Label
  Friend WithEvents mnuViewLogFile As System.Windows.Forms.MenuItem
  Friend WithEvents RESCALpnlBase1 As System.Windows.Forms.Panel
  Friend WithEvents RESCALpnlBase2 As System.Windows.Forms.Panel
  Friend WithEvents RESCALgbx3 As System.Windows.Forms.GroupBox
  Friend WithEvents RESCALpnlBase4 As System.Windows.Forms.Panel
  Friend WithEvents TasksApptTab As System.Windows.Forms.TabControl
  Friend WithEvents TPAppointments As System.Windows.Forms.TabPage
  Friend WithEvents TPTasks As System.Windows.Forms.TabPage
  Friend WithEvents RESCALpnlAppt1 As System.Windows.Forms.Panel
  Friend WithEvents RESCALbtnDeleteAppt As System.Windows.Forms.Button
  Friend WithEvents RESCALbtnEditAppt As System.Windows.Forms.Button
  Friend WithEvents RESCALbtnAddAppt As System.Windows.Forms.Button
  Friend WithEvents RESCALpnlTask1 As System.Windows.Forms.Panel
  Friend WithEvents RESCALbtnDeleteTask As System.Windows.Forms.Button
  Friend WithEvents RESCALbtnEditTask As System.Windows.Forms.Button
  Friend WithEvents RESCALbtnAddTask As System.Windows.Forms.Button
  Friend WithEvents RESCALpnlAppt2 As System.Windows.Forms.Panel
  Friend WithEvents RESCALpnlTask2 As System.Windows.Forms.Panel
  ''' <summary>
  ''' Each ColumnHeader below is a separate object, and the order of these declarations does not set
  ''' the order of the columns on screen.
  ''' </summary>
  Friend WithEvents RESCALlvwAppt As System.Windows.Forms.ListView
  Friend WithEvents RESCALcolApptID As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptStart As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptEnd As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptCreatedBy As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptAssignedTo As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptLocation As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptPriority As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptSubject As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolApptDescription As System.Windows.Forms.ColumnHeader
  ''' <summary>
  ''' The task columns are declared in a different order from the appointment columns, so code that
  ''' reads sub-items by index cannot assume the two lists match.
  ''' </summary>
  Friend WithEvents RESCALlvwTask As System.Windows.Forms.ListView
  Friend WithEvents RESCALcolTaskID As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskStart As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskEnd As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskPriority As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskAssignedTo As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskSubject As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskLocation As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskDescription As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALcolTaskCreatedBy As System.Windows.Forms.ColumnHeader
  Friend WithEvents RESCALlblFilterTask As System.Windows.Forms.Label
  ''' <summary>
  ''' The task filter controls repeat the appointment filter set below, so a change to filtering on
  ''' one tab usually needs the same change on the other.
  ''' </summary>
  Friend WithEvents RESCALcboFilterTask As System.Windows.Forms.ComboBox
  Friend WithEvents RESCALlblFilterTaskBy As System.Windows.Forms.Label
  Friend WithEvents RESCALtxtFilterTask As System.Windows.Forms.TextBox
  Friend WithEvents RESCALbtnFilterTask As System.Windows.Forms.Button
  Friend WithEvents RESCALchkFilterTask As System.Windows.Forms.CheckBox
  Friend WithEvents RESCALchkFilterAppt As System.Windows.Forms.CheckBox
  Friend WithEvents RESCALbtnFilterAppt As System.Windows.Forms.Button
  Friend WithEvents RESCALtxtFilterAppt As System.Windows.Forms.TextBox
  Friend WithEvents RESCALlblFilterApptBy As System.Windows.Forms.Label
  Friend WithEvents RESCALcboFilterAppt As System.Windows.Forms.ComboBox
  Friend WithEvents RESCALlblFilterAppt As System.Windows.Forms.Label
  ''' <summary>
  ''' An OleDbDataAdapter fills a DataSet by running its SelectCommand. With WithEvents, handlers
  ''' can also catch its FillError, RowUpdating and RowUpdated events.
  ''' </summary>
  Friend WithEvents DA_Tasks As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
  ''' <summary>
  ''' DS_Tasks is a typed dataset, so it gives named tables and columns for the task data in place
  ''' of indexing by string.
  ''' </summary>
  Friend WithEvents DS_Tasks1 As TowAdmin.DS_Tasks
  Friend WithEvents mnuDMVServices As MenuItem
  Friend WithEvents mnuBulkUpdate As MenuItem
#End Region

End Class
