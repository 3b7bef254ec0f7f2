' Lists the impound, transport and dispatch templates in three list views, creates blank impound,
' transport and dispatch records, and copies a named impound template and its charges into new
' rows. On load, shared flags suppress control events while a nested processing counter decides
' whether the progress class starts; then the three lists are filled and buttons are locked
' according to security settings. ApplyIMPTemplate and ApplyIMPCharges both take the invoice value
' from IMPSQLCriteria, so that value must be set before either is called. These two only add rows
' to the in-memory tables and call no save method, while the three New* methods save at once.
' Every error path logs through AppendSB and LogGSB and holds ProcessingPause True while a modal
' message box is shown.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.VisualBasic
Imports System.Linq
Imports Telerik.WinControls

Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads, and sets SubFormLoading, NoEvents and WorkingBit before any
    ''' list or button is touched, so handlers that check those flags skip the changes made during
    ''' fills. XProcessCount is a nesting counter: it goes up here and back down at the end, and
    ''' only the outermost caller starts the progress class or clears WorkingBit.
    ''' </summary>
    Private Sub TemplateManager_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '== Set the SubFormLoading flag so events in the child forms do not execute when the values in the form are set.
        SubFormLoading = True

        '== This bypasses most events in the controls during load
        NoEvents = True
        ' WorkingBit stays True until the counter returns to zero below, so a form opened while
        ' other processing is active does not clear it.
        WorkingBit = True

        '== Increment the XProcessing counter
        XProcessCount += 1
        '== Start the processing class
        Dim T1 As New ClassXProcessing(10)

        ' Only the first active process starts T1. For example, if the count was 0 it becomes 1,
        ' the splash values are reset and T1 starts; if it was already 1 it becomes 2 and T1 is
        ' built but never started. A value below 1 is forced back to 1.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            '== Start the processing class
            T1.Start()
        End If

        ' The connection string is assigned before the template tables are loaded below.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)

        ' Each fill reloads its template table sorted by name and rebuilds its list view, so the
        ' three lists show current data every time the form opens.
        FillIMPTemplates()
        FillTRNTemplates()
        FillDSPTemplates()

        '== Set Security Options
        If Security_Activate = True Then
            ' The buttons are only ever disabled here and never re-enabled. When security is off,
            ' or a permission is True, each button keeps the state it was given in the designer.
            ' One permission covers the same button on all three tabs.
            If Security_Configuration_Add = False Then
                IMPbtnAdd.Enabled = False
                TRNbtnAdd.Enabled = False
                DSPbtnAdd.Enabled = False
            End If
            If Security_Configuration_Edit = False Then
                IMPbtnEdit.Enabled = False
                TRNbtnEdit.Enabled = False
                DSPbtnEdit.Enabled = False
            End If
            If Security_Configuration_Delete = False Then
                IMPbtnDelete.Enabled = False
                TRNbtnDelete.Enabled = False
                DSPbtnDelete.Enabled = False
            End If
        End If

        ' This decrement balances the increment at the top of the handler. Only when the count
        ' reaches zero are WorkingBit cleared and T1 released; a caller still inside another
        ' processing block keeps WorkingBit True.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            T1 = Nothing
            GC.Collect()
        End If
        ' The event-suppression flags are cleared last, after the list fills and button changes
        ' above, so none of those changes fire handlers.
        SubFormLoading = False
        NoEvents = False

    End Sub

    ''' <summary>
    ''' Reloads the impound template table ordered by TEMPLATE_NAME and copies each name, in that
    ''' order, into IMPlvwTemplateList. The row index and the list position match, so list item 0 is
    ''' table row 0. An empty table leaves an empty list.
    ''' </summary>
    Private Sub FillIMPTemplates()

        Dim Counter As Integer
        Dim RowMax As Integer

        '== Get our menu templates
        Load_tbl_TEMPLATE_IMPOUNDS(" ORDER BY TEMPLATE_NAME ASC")

        Counter = 0
        ' The row count comes from the form's binding manager for the table, and the loop reads
        ' that many typed rows by index.
        RowMax = Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count
        ' Clearing first keeps repeated calls from appending duplicate names.
        IMPlvwTemplateList.Items.Clear()

        While Counter < RowMax
            '== Populate the list view on the form
            IMPlvwTemplateList.Items.Add(DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(Counter).TEMPLATE_NAME)
            Counter += 1
        End While

    End Sub

    ''' <summary>
    ''' Works like FillIMPTemplates, but for the transport template table and TRNlvwTemplateList.
    ''' The list order is the TEMPLATE_NAME sort order.
    ''' </summary>
    Private Sub FillTRNTemplates()

        Dim Counter As Integer
        Dim RowMax As Integer

        '== Get our menu templates
        Load_tbl_TEMPLATE_TRANSPORTS(" ORDER BY TEMPLATE_NAME ASC")

        Counter = 0
        RowMax = Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count
        TRNlvwTemplateList.Items.Clear()

        While Counter < RowMax
            '== Populate the list view on the form
            TRNlvwTemplateList.Items.Add(DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(Counter).TEMPLATE_NAME)
            Counter += 1
        End While

    End Sub

    ''' <summary>
    ''' Works like FillIMPTemplates, but for the dispatch template table and DSPlvwTemplateList. The
    ''' list order is the TEMPLATE_NAME sort order.
    ''' </summary>
    Private Sub FillDSPTemplates()

        Dim Counter As Integer
        Dim RowMax As Integer

        '== Get our menu templates
        Load_tbl_TEMPLATE_DISPATCH(" ORDER BY TEMPLATE_NAME ASC")

        Counter = 0
        RowMax = Me.BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").Count
        DSPlvwTemplateList.Items.Clear()

        While Counter < RowMax
            '== Populate the list view on the form
            DSPlvwTemplateList.Items.Add(DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(Counter).TEMPLATE_NAME)
            Counter += 1
        End While

    End Sub

    ''' <summary>
    ''' Adds an impound row whose only real value is the invoice number, passed as the 38th
    ''' argument. Every other column is filled with a placeholder: "." for text, 0 or 0.0 for
    ''' numbers, False for flags and 1/1/1900 for dates. The row is then saved at once. No exception
    ''' escapes this method, so callers must read CreateOK to learn whether it worked.
    ''' </summary>
    Private Sub NewImpound(ByVal MyInvoiceNumber As String, ByRef CreateOK As Boolean)

        Try
            '== Add a new impound
            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(False, 0.0, 0.0, ".", ".", #1/1/1900#, #1/1/1900#, _
                                                             ".", ".", ".", ".", ".", _
                                                             ".", ".", ".", #1/1/1900#, ".", _
                                                             ".", ".", 0.0, ".", False, _
                                                             ".", ".", 0, 0.0, ".", _
                                                             0, #1/1/1900#, ".", ".", ".", _
                                                             ".", ".", #1/1/1900#, ".", ".", _
                                                             MyInvoiceNumber, False, ".", ".", ".", _
                                                             ".", ".", ".", False, ".", ".", _
                                                             False, 0, 0.0, ".", False, _
                                                             False, False, False, ".", #1/1/1900#, _
                                                             ".", ".", ".", ".", _
                                                             ".", ".", ".", False, 0, _
                                                             ".", ".", ".", ".", _
                                                             ".", ".", ".", 0.0, ".", _
                                                             ".", ".", ".", ".", _
                                                             ".", ".", 0, ".", ".", _
                                                             ".", ".", ".", ".", ".", _
                                                             ".", ".", ".", ".", ".", _
                                                             ".", ".", #1/1/1900#, #1/1/1900#, #1/1/1900#, _
                                                             #1/1/1900#, #1/1/1900#, #1/1/1900#, 0, 0)
            '== Save the new impound to the database
            Save_tbl_IMPOUNDS()
            ' CreateOK becomes True only when both the row add and the save return without
            ' throwing.
            CreateOK = True
        Catch ex As Exception
            ' On failure the source, message and stack trace are appended and logged, and CreateOK
            ' is left False. The row may already have been added to the in-memory table before the
            ' save failed.
            CreateOK = False
            AppendSB(Me.Name.ToString & ": NewImpound")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' The pause flags are raised before the modal box and lowered after it closes, so the
            ' processing and splash displays stay paused while the user reads the error.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                    ex.Message & vbCrLf & _
                    ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same placeholder-and-save pattern as NewImpound for a transport row, with the
    ''' invoice number as the 20th argument. The next-to-last date is the 1/1/1900 date converted to
    ''' a general-format string and back again before it is stored. CreateOK reports the result to
    ''' the caller.
    ''' </summary>
    Private Sub NewTransport(ByVal MyInvoiceNumber As String, ByRef CreateOK As Boolean)

        Try
            '== Add a new transport
            DS_tbl_TRANSPORTS1.tbl_TRANSPORTS.Addtbl_TRANSPORTSRow(0.0, ".", ".", 0.0, ".", False, ".", ".", ".", ".", ".", _
                                                                   0, ".", 0.0, ".", ".", ".", 0, 0.0, MyInvoiceNumber, _
                                                                   ".", ".", 0, ".", 0.0, ".", ".", ".", 0, 0, #1/1/1900#, #1/1/1900#, _
                                                                   ".", ".", ".", ".", ".", ".", ".", ".", ".", ".", _
                                                                   ".", ".", ".", ".", ".", ".", ".", ".", ".", #1/1/1900#, #1/1/1900#, #1/1/1900#, _
                                                                   #1/1/1900#, #1/1/1900#, #1/1/1900#, 0, 0, _
                                                                   CDate(FormatDateTime(#1/1/1900#, DateFormat.GeneralDate)), _
                                                                   False)
            '== Save the new transport to the database
            Save_tbl_TRANSPORTS()
            ' CreateOK is set True only after Save_tbl_TRANSPORTS returns normally.
            CreateOK = True
        Catch ex As Exception
            ' Uses the same logging and paused message-box handling as NewImpound, tagged
            ' NewTransport.
            CreateOK = False
            AppendSB(Me.Name.ToString & ": NewTransport")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                    ex.Message & vbCrLf & _
                    ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Despite its name, this method adds and saves a dispatch row, with the invoice number as the
    ''' 3rd argument and placeholders everywhere else. It uses the same CreateOK and error handling
    ''' as the other two creators.
    ''' </summary>
    Private Sub NewPayment(ByVal MyInvoiceNumber As String, ByRef CreateOK As Boolean)

        Try
            '== Add a new dispatch
            DS_tbl_DISPATCH1.tbl_DISPATCH.Addtbl_DISPATCHRow(0.0, ".", MyInvoiceNumber, #1/1/1900#, ".", _
                                                             ".", ".", ".", ".", False, _
                                                             ".", ".", 0.0, ".", 0.0, ".", _
                                                             #1/1/1900#, #1/1/1900#, ".", ".", 0.0, _
                                                             0.0, 0.0, ".", ".", ".", _
                                                             0.0, ".", 0.0, ".", #1/1/1900#, #1/1/1900#, _
                                                             #1/1/1900#, ".", ".", 0.0, 0.0, _
                                                             0.0, 0.0, ".", ".", ".", _
                                                             ".", ".", ".", ".", ".", _
                                                             ".", ".", ".", ".", ".", _
                                                             ".", ".", ".", ".", ".", 0.0, 0.0, _
                                                             #1/1/1900#, 0, 0)
            '== Save the new dispatch to the database
            Save_tbl_DISPATCH()
            ' CreateOK is set True only after Save_tbl_DISPATCH returns normally.
            CreateOK = True
        Catch ex As Exception
            ' The log tag reads NewPayment even though the table written is tbl_DISPATCH.
            CreateOK = False
            AppendSB(Me.Name.ToString & ": NewPayment")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & _
                    ex.Message & vbCrLf & _
                    ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the impound template table filtered to one name, then copies the first matching row
    ''' column by column into a new impound row. Single quotes are doubled before the name is
    ''' embedded, so O'Brien becomes 'O''Brien'. Returns True only when the row was added; it
    ''' returns False when no template matches or when any step throws. The new row is not saved
    ''' here.
    ''' </summary>
    Private Function ApplyIMPTemplate(ByVal MyTemplateName As String) As Boolean

        Dim Counter As Integer
        Dim RowMax As Integer
        Dim MySQLCriteria As String

        Dim FoundIt As Boolean
        FoundIt = False

        '== Get our menu templates
        Load_tbl_TEMPLATE_IMPOUNDS(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
        ' IMPSQLCriteria is captured once and goes into the 38th argument, the same slot
        ' NewImpound fills with the invoice number. This replaces the template's own value in that
        ' column.
        MySQLCriteria = IMPSQLCriteria

        Counter = 0
        RowMax = 0

        Try
            '== Find the template and load it into the impounds table
            RowMax = Me.BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count
            ' Only row 0 is used. If several templates share the name, the first one in load order
            ' wins and the rest are ignored.
            If RowMax > 0 Then
                '== Add a new impound from the template values
                DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow(DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ABANDONED, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_DAILY_RATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_HOURLY_RATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENT_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_ADVERTISED, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DATE, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DRIVER_LICENSE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_PHONE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STREET, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUTHORIZED_AGENT, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AVR_RETURNED, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).BILLING_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CERTIFIED_MAIL, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COLLECTIONS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMENTS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMISSION, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMPANY_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COURT_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_DISTANCE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_RATE, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).EMPLOYEE_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).HOLD_TIME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_END, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ST_ADD, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_START, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INCIDENT_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INFRACTION_NUMBER, _
                                                                 MySQLCriteria, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).JUNK, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ADDRESS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_PHONE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).NO_STORAGE_LIMIT, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_BADGE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PAYMENT_DEPOSIT, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_DISTANCE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_RATE, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PO_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_AVR, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOCAS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOI, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRIVATE_TOW, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_ALIAS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DRIVER_LICENSE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_PHONE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STREET, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_INVENTORY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_STORAGE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RFI, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ADDRESS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_PHONE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SALVAGE_VALUE, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ADDRESS, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_CITY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_NAME, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_PHONE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ZIP, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).STORAGE_LOT, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TAX_RATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TRUCK_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_BODY, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_COLOR, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_STATE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_TYPE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_YEAR, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MAKE, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MODEL, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_VIN, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_YEAR, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_TIME, _
                                                                 DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ACTUAL, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ESTIMATED, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ACTUAL, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ESTIMATED, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_REQUESTED, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_END, DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_START)
                ' FoundIt becomes True only after the add returns without throwing.
                FoundIt = True
            Else
                ' An empty result, for example a template renamed or deleted since the list was
                ' filled, adds nothing and tells the user no template was created.
                FoundIt = False
                ProcessingPause = True
                MsgBox("The source data was not found, template was NOT created.", MsgBoxStyle.OkOnly, "Template Not Created")
                ProcessingPause = False
            End If
        Catch ex As Exception
            ' This block is reached when reading or adding any column throws, such as reading a
            ' DBNull value through the typed row. The failure is logged and shown, and False is
            ' returned.
            AppendSB(Me.Name.ToString & ": ApplyIMPTemplate")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            FoundIt = False
            ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            ProcessingPause = False
        End Try

        ' FoundIt is the only result the caller sees, because both failure paths report to the
        ' user here and do not rethrow.
        Return FoundIt

    End Function

    ''' <summary>
    ''' Loads every charge row saved under the template name, with the same quote doubling, and adds
    ''' one impound charge per template charge. The last column of each added charge is
    ''' IMPSQLCriteria. Returns True even when the template has no charges, in which case nothing is
    ''' added. Nothing is saved here.
    ''' </summary>
    Private Function ApplyIMPCharges(ByVal MyTemplateName As String) As Boolean

        Dim Counter As Integer
        Dim RowMax As Integer
        Dim MySQLCriteria As String

        Dim FoundIt As Boolean
        FoundIt = False

        ' The same IMPSQLCriteria value used by ApplyIMPTemplate ties these charges to the impound
        ' row created from the template.
        MySQLCriteria = IMPSQLCriteria

        Counter = 0
        RowMax = 0

        Try
            '== Find the template charges and load them into the charges table
            Load_tbl_TEMPLATE_CHARGES_IMPOUND(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")

            RowMax = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_IMPOUND1, "tbl_TEMPLATE_CHARGES_IMPOUND").Count

            ' Charges are added in the order the load returned them. For three template charges,
            ' Counter runs 0, 1 and 2 and three rows are added.
            While Counter < RowMax
                '== Add the charges
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_BASE_RATE, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_CODE, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_COMMISSION, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_DESCRIPTION, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_QTY, DS_tbl_TEMPLATE_CHARGES_IMPOUND1.tbl_TEMPLATE_CHARGES_IMPOUND(Counter).CHARGE_TAX_RATE, MySQLCriteria)
                Counter += 1
            End While

            ' FoundIt is reached only when every charge was added. An empty charge list also
            ' reaches it.
            FoundIt = True

        Catch ex As Exception
            ' If an add fails partway through the loop, the charges already added stay in
            ' tbl_CHARGES_IMPOUND while False is returned.
            AppendSB(Me.Name.ToString & ": ApplyIMPCharges")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            FoundIt = False
            ProcessingPause = True
            MsgBox("Unable to apply charges from template.", MsgBoxStyle.OkOnly, "Create New Invoice")
            ProcessingPause = False
        End Try

        ' Callers get False only from the exception path, never because a template has no charges.
        Return FoundIt

    End Function

End Class
