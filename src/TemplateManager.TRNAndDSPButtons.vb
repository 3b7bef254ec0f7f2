' Handles the transport and dispatch template buttons of TemplateManager, plus two loaders that
' fill its datasets. Adding or editing a transport template prepares working transport data keyed
' by the template name and opens TRNInformation. Afterwards it deletes the tbl_TRANSPORTS and
' tbl_CHARGES_TRANSPORT rows whose INVOICE_NUMBER equals that name. Deleting a template removes
' its rows from the template tables and refreshes the list, while the dispatch add and edit
' buttons only show instructions. Each handler that touches the database brackets its work with
' the shared XProcessCount counter and WorkingBit flag, and the loaders retry on lock errors using
' shared DBLocked flags that they reset when done.
Imports System.Text
Imports System.Data.OleDb

Partial Public Class TemplateManager
    Inherits System.Windows.Forms.Form

#Region ":: TRANSPORT TEMPLATES"

    '******************************************************************************************
    'START --- TRANSPORT TEMPLATE SECTION
    '******************************************************************************************

    Private Sub TRNbtnAdd_Click(sender As Object, e As EventArgs) Handles TRNbtnAdd.Click
        ' Creates a transport template: asks for a name, rejects empty or duplicate names,
        ' prepares a working transport keyed by that name, opens TRNInformation, then removes the
        ' working transport and its charges. XResult first means the name is free and afterwards
        ' carries the outcome of NewTransport.
        Dim XResult As Boolean

        ' CreateTemplate and WizardButtons stay set for the whole operation, including while the
        ' dialog is open. They are cleared at TRNbtnAddExit, which both the empty-name exit and
        ' the normal end reach.
        TowAdminGlobal.CreateTemplate = True
        TowAdminGlobal.WizardButtons = True

        TowAdminGlobal.TemplateName = ""
        ' InputBox returns an empty string when the user cancels or leaves the box blank, so both
        ' cases take the empty-name exit below.
        TowAdminGlobal.TemplateName = InputBox("Please enter a name for the new template:", "New Template From Invoice")

        If TowAdminGlobal.TemplateName = "" Then
            MsgBox("No name was entered, template not created.", vbOKOnly, "Missing Template Name")
            ' This jump comes before the counter is taken, so nothing has to be released on this
            ' path.
            GoTo TRNbtnAddExit

        End If

        'Make sure name is not already in use

        TowAdminGlobal.WorkingBit = True
        ' XProcessCount counts nested operations, and only the outermost one resets the splash
        ' values and starts XProcessing. From 0 the count becomes 1 and Start runs; if an outer
        ' operation already holds 1, it becomes 2 and this call only shares it.
        TowAdminGlobal.XProcessCount += 1
        Dim XProcessing As New TowAdmin.ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XProcessing.Start()
        End If

        'The Template has yet to be saved as such we have an empty string for SQL criteria
        'We want to create a clean template similarly working with a new invoice from scratch
        '(1) Add blank record to TRANSPORT table - which will create a new invoice number
        '(2) Load Transport information of other edits.
        '(3) Delete the new transport record
        '(4) Delete all transport charges for our new transport number
        XResult = False
        Try
            ' Single quotes in the name are doubled so it stays one SQL string literal: a name
            ' Night's Rate is sent as 'Night''s Rate'.
            Load_tbl_TEMPLATE_TRANSPORTS(" WHERE TEMPLATE_NAME = '" & Replace(TowAdminGlobal.TemplateName, "'", "''") & "'")
            ' The name is free only when no template transport row matches it. If this block
            ' throws, XResult stays False and the user is shown the duplicate-name message.
            If Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count > 0 Then
                XResult = False
            Else
                XResult = True
            End If
        Catch ex As Exception
            ' Errors are written to the shared log buffer. ProcessingPause and SplashPause are
            ' held True while the modal message is open and cleared after it closes.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnAdd (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        ' Releases this operation's share of the counter, clamping anything below zero back to 0.
        ' WorkingBit is cleared and the XProcessing reference dropped only when the count reaches
        ' zero.
        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XProcessing = Nothing
            GC.Collect()

        End If

        If XResult = True Then
            'We must delete the existing record
            TowAdminGlobal.TRNSQLCriteria = TowAdminGlobal.TemplateName
            ' TRNSQLCriteria now holds the template name, and the cleanup below loads transports
            ' whose INVOICE_NUMBER equals it, so the working transport uses the template name as
            ' its invoice number.
            NewTransport(TowAdminGlobal.TRNSQLCriteria, XResult)
            TowAdminGlobal.SubTPIndex = 0
            TowAdminGlobal.SubFormLoading = True
            TowAdminGlobal.NoEvents = True
            ' XResult is tested again after NewTransport, and TRNInformation opens only if it is
            ' still True.
            If XResult = True Then
                Dim TRNInfo As New TRNInformation
                ' ShowDialog blocks until the user closes the dialog, and a form shown modally is
                ' not disposed on close, so Dispose is called here.
                TRNInfo.ShowDialog(Me)
                TRNInfo.Dispose()

            Else
                ' Reached when NewTransport left XResult False, and the cleanup below still runs
                ' afterwards.
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnAdd (1.5)")
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("The template could not be created.", vbOKOnly, "Create Template Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False

            End If

            ' The counter was released before the dialog opened, so it is taken again here for the
            ' cleanup, which runs whether or not the dialog was shown.
            TowAdminGlobal.WorkingBit = True
            TowAdminGlobal.XProcessCount += 1
            XProcessing = New TowAdmin.ClassXProcessing(10)
            If TowAdminGlobal.XProcessCount <= 1 Then
                TowAdminGlobal.XProcessCount = 1
                TowAdminGlobal.SplashProgressMax = 100
                TowAdminGlobal.SplashProgress = 1
                XProcessing.Start()
            End If

            Dim i As Integer = 0
            Try
                Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'")
                ' Only row 0 is deleted. If no transport row matches, indexing row 0 throws, the
                ' catch reports it, and the charge cleanup and list refresh are skipped.
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).Delete()
                Save_tbl_TRANSPORTS()

                Dim x As Integer
                Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'")
                ' The count is read once before the loop. DataRow.Delete on a loaded row only
                ' marks it deleted and leaves it in the table, so indexes 0 to x-1 stay valid
                ' during the loop, and the save then writes all the deletions.
                x = Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
                Do Until i >= x
                    DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(i).Delete()
                    i += 1
                Loop
                Save_tbl_CHARGES_TRANSPORT()

                ' The template list is refreshed only when both cleanup saves returned without an
                ' exception.
                FillTRNTemplates()
            Catch ex As Exception
                TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnAdd (2)")
                TowAdminGlobal.AppendSB("Message: " & ex.Message)
                TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                TowAdminGlobal.LogGSB()
                TowAdminGlobal.ProcessingPause = True
                TowAdminGlobal.SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End Try

            TowAdminGlobal.XProcessCount -= 1
            If TowAdminGlobal.XProcessCount <= 0 Then
                TowAdminGlobal.XProcessCount = 0
                TowAdminGlobal.WorkingBit = False
                XProcessing = Nothing
                GC.Collect()

            End If


        Else
            ' Reached when the name matched an existing template or when the duplicate check
            ' threw.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("A template with this name aleady exists.", vbOKOnly, "Duplicate Template Name")
            TowAdminGlobal.ProcessingPause = False
        End If


TRNbtnAddExit:
        TowAdminGlobal.WizardButtons = False
        TowAdminGlobal.CreateTemplate = False

    End Sub

    ''' <summary>
    ''' Edits the selected transport template by copying it into working transport data keyed by its
    ''' name. TRNInformation opens only if every apply and save step succeeded, and then the working
    ''' transport and its charges are deleted. The flags set here are cleared at TRNbtnEditExit,
    ''' which the selection-check exit and the normal end both reach.
    ''' </summary>
    Private Sub TRNbtnEdit_Click(sender As Object, e As EventArgs) Handles TRNbtnEdit.Click
        TowAdminGlobal.CreateTemplate = True
        TowAdminGlobal.EditTemplate = True
        TowAdminGlobal.WizardButtons = True

        ' Exactly one template must be selected. Zero or several jumps straight to the exit, which
        ' only resets the flags and never touches the counter.
        If TRNlvwTemplateList.SelectedItems.Count <> 1 Then
            MsgBox("Please select a template to edit.", vbOKOnly, "Edit Template")

            GoTo TRNbtnEditExit
        End If


        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim XProcessing As New TowAdmin.ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XProcessing.Start()
        End If

        Dim XResult As Boolean = False
        Dim TRNInfo As TRNInformation
        Try
            ' The list item's text is the template name. It also becomes TRNSQLCriteria, which is
            ' the invoice number the cleanup below searches for.
            TowAdminGlobal.TemplateName = TRNlvwTemplateList.SelectedItems(0).Text.ToString

            'Load template into both TEMPLATE and current transport sections
            TowAdminGlobal.TRNSQLCriteria = TowAdminGlobal.TemplateName
            ' The template goes into the working transport first and is saved before the charges
            ' are applied. Each save is separate, so a failure in the charge step leaves the
            ' transport already written. The apply and save steps report their own errors and do
            ' not throw, so XResult takes their results: the dialog opens only if all succeeded.
            XResult = ApplyTRNTemplate(TowAdminGlobal.TemplateName)
            Save_tbl_TRANSPORTS()
            XResult = XResult And Not TowAdminGlobal.DBLockedFail
            ' ApplyTRNCharges is the left operand of And, so it runs even when the transport step
            ' already failed.
            XResult = ApplyTRNCharges(TowAdminGlobal.TemplateName) And XResult
            Save_tbl_CHARGES_TRANSPORT()
            XResult = XResult And Not TowAdminGlobal.DBLockedFail
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnEdit (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XProcessing = Nothing
            GC.Collect()

        End If


        'Edit template
        If XResult = True Then
            ' The dialog opens only on full success. On any failure execution falls through to the
            ' cleanup below.
            TowAdminGlobal.SubTPIndex = 0
            TowAdminGlobal.SubFormLoading = True
            TowAdminGlobal.NoEvents = True
            TRNInfo = New TRNInformation
            TRNInfo.ShowDialog(Me)
            TRNInfo.Dispose()
        End If

        ' The counter is taken again for the cleanup, which runs whether or not the dialog opened,
        ' so the working rows are removed in both cases.
        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        XProcessing = New TowAdmin.ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XProcessing.Start()
        End If

        Dim i As Integer = 0
        Try
            Load_tbl_TRANSPORTS(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'")
            ' As in TRNbtnAdd_Click, only the first matching transport row is deleted, and an
            ' empty result throws before the charges are cleared.
            DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).Delete()
            Save_tbl_TRANSPORTS()

            Dim x As Integer
            Load_tbl_CHARGES_TRANSPORT(" WHERE INVOICE_NUMBER = '" & Replace(TowAdminGlobal.TRNSQLCriteria, "'", "''") & "'")
            x = Me.BindingContext(DS_tbl_CHARGES_TRANSPORT1, "tbl_CHARGES_TRANSPORT").Count
            Do Until i >= x
                DS_tbl_CHARGES_TRANSPORT1.tbl_CHARGES_TRANSPORT(i).Delete()
                i += 1
            Loop
            Save_tbl_CHARGES_TRANSPORT()

            FillTRNTemplates()
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnEdit (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XProcessing = Nothing
            GC.Collect()

        End If

TRNbtnEditExit:
        TowAdminGlobal.WizardButtons = False
        TowAdminGlobal.EditTemplate = False
        TowAdminGlobal.CreateTemplate = False

    End Sub

    ''' <summary>
    ''' Deletes the template's transport rows and then its charge rows. Each table is saved on its
    ''' own. An error is logged and shown, and the counter is still released below.
    ''' </summary>
    Private Sub TRNbtnDelete_Click(sender As Object, e As EventArgs) Handles TRNbtnDelete.Click
        Dim i As Integer
        Dim x As Integer

        ' An empty selection exits before the counter is taken. With several items selected, only
        ' the first is used below.
        If TRNlvwTemplateList.SelectedItems.Count <= 0 Then
            MsgBox("Please select a template to delete.", vbOKOnly, "No Template Selected")
            GoTo TRNbtnDeleteExit
        End If

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim XProcessing As New TowAdmin.ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XProcessing.Start()
        End If

        TowAdminGlobal.TemplateName = ""
        TowAdminGlobal.TemplateName = TRNlvwTemplateList.SelectedItems(0).Text.ToString


        'Delete Template...
        i = 0
        Dim XResult As Boolean = False
        Try
            Load_tbl_TEMPLATE_TRANSPORTS(" WHERE TEMPLATE_NAME = '" & Replace(TowAdminGlobal.TemplateName, "'", "''") & "'")
            ' Both template tables are cleared the same way: every matching row is marked deleted,
            ' then one save writes the deletions. The transport rows are saved before the charge
            ' rows are loaded, so an error in the charge step leaves the transport rows already
            ' removed.
            x = Me.BindingContext(DS_tbl_TEMPLATE_TRANSPORTS1, "tbl_TEMPLATE_TRANSPORTS").Count
            Do Until i >= x
                DS_tbl_TEMPLATE_TRANSPORTS1.tbl_TEMPLATE_TRANSPORTS(i).Delete()
                i += 1
            Loop
            Save_tbl_TEMPLATE_TRANSPORTS()

            i = 0
            Load_tbl_TEMPLATE_CHARGES_TRANSPORT(" WHERE TEMPLATE_NAME = '" & Replace(TowAdminGlobal.TemplateName, "'", "''") & "'")
            x = Me.BindingContext(DS_tbl_TEMPLATE_CHARGES_TRANSPORT1, "tbl_TEMPLATE_CHARGES_TRANSPORT").Count
            Do Until i >= x
                DS_tbl_TEMPLATE_CHARGES_TRANSPORT1.tbl_TEMPLATE_CHARGES_TRANSPORT(i).Delete()
                i += 1
            Loop
            Save_tbl_TEMPLATE_CHARGES_TRANSPORT()

            ' The success message appears only if both saves returned without an exception, and
            ' the list is refreshed after it closes.
            TowAdminGlobal.ProcessingPause = True
            MsgBox("Template Successfully Deleted.", vbOKOnly, "Delete Template")
            TowAdminGlobal.ProcessingPause = False

            FillTRNTemplates()
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": TRNbtnDelete (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try


        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XProcessing = Nothing
            GC.Collect()

        End If

TRNbtnDeleteExit:

    End Sub


    '******************************************************************************************
    'END --- TRANSPORT TEMPLATE SECTION
    '******************************************************************************************
#End Region

#Region ":: DISPATCH TEMPLATES"

    '******************************************************************************************
    'START --- DISPATCH TEMPLATE SECTION
    '******************************************************************************************

    Private Sub DSPbtnAdd_Click(sender As Object, e As EventArgs) Handles DSPbtnAdd.Click
        ' Only shows instructions and reads or changes no data. Insert at position 0 on the empty
        ' builder gives the same text as Append would.
        Dim XMessage As New StringBuilder

        XMessage.Insert(0, "The dispatch component is being considered for a redesign,")
        XMessage.Append(vbCrLf)
        XMessage.Append("in the mean time, to create a Dispatch Template:")
        XMessage.Append(vbCrLf)
        XMessage.Append(vbCrLf)
        XMessage.Append("1. Create a New Dispatch from the Main Menu")
        XMessage.Append(vbCrLf)
        XMessage.Append("2. Configure the Dispatch information in the New Dispatch Wizard")
        XMessage.Append(vbCrLf)
        XMessage.Append("3. Once the dispatch is created, view the details of the dispatch")
        XMessage.Append(vbCrLf)
        XMessage.Append("4. Click on the 'Save as Template' button to create the template")
        XMessage.Append(vbCrLf)
        XMessage.Append("5. Delete the dispatch by clicking the 'Delete' button")


        MsgBox(XMessage.ToString, vbOKOnly, "Create New Template Instructions")

    End Sub

    Private Sub DSPbtnEdit_Click(sender As Object, e As EventArgs) Handles DSPbtnEdit.Click
        ' Builds the same text as DSPbtnAdd_Click with two extra marker lines: start from the
        ' template being edited, and save it under the same name.
        Dim XMessage As New StringBuilder

        XMessage.Insert(0, "The dispatch component is being considered for a redesign,")
        XMessage.Append(vbCrLf)
        XMessage.Append("in the mean time, to edit an existing Dispatch Template:")
        XMessage.Append(vbCrLf)
        XMessage.Append(vbCrLf)
        XMessage.Append("1. Create a New Dispatch from the Main Menu")
        XMessage.Append(vbCrLf)
        XMessage.Append("---<<< USE THE DISPATCH TEMPLATE YOU WANT TO EDIT >>>---")
        XMessage.Append(vbCrLf)
        XMessage.Append("2. Configure the Dispatch information in the New Dispatch Wizard")
        XMessage.Append(vbCrLf)
        XMessage.Append("3. Once the dispatch is created, view the details of the dispatch")
        XMessage.Append(vbCrLf)
        XMessage.Append("4. Click on the 'Save as Template' button to create the template")
        XMessage.Append(vbCrLf)
        XMessage.Append("---<<< USE THE SAME DISPATCH TEMPLATE NAME >>>---")
        XMessage.Append(vbCrLf)
        XMessage.Append("5. You will be prompted to replace the existing template with the same name")
        XMessage.Append(vbCrLf)
        XMessage.Append("6. Delete the dispatch by clicking the 'Delete' button")

        MsgBox(XMessage.ToString, vbOKOnly, "Edit Existing Template Instructions")

    End Sub

    ''' <summary>
    ''' Deletes every tbl_TEMPLATE_DISPATCH row whose TEMPLATE_NAME matches the first selected item
    ''' and then refreshes the dispatch list. The counter and error handling follow
    ''' TRNbtnDelete_Click.
    ''' </summary>
    Private Sub DSPbtnDelete_Click(sender As Object, e As EventArgs) Handles DSPbtnDelete.Click
        Dim i As Integer
        Dim x As Integer

        If DSPlvwTemplateList.SelectedItems.Count <= 0 Then
            MsgBox("Please select a template to delete.", vbOKOnly, "No Template Selected")
            GoTo DSPbtnDeleteExit
        End If

        TowAdminGlobal.WorkingBit = True
        TowAdminGlobal.XProcessCount += 1
        Dim XProcessing As New TowAdmin.ClassXProcessing(10)
        If TowAdminGlobal.XProcessCount <= 1 Then
            TowAdminGlobal.XProcessCount = 1
            TowAdminGlobal.SplashProgressMax = 100
            TowAdminGlobal.SplashProgress = 1
            XProcessing.Start()
        End If

        TowAdminGlobal.TemplateName = ""
        TowAdminGlobal.TemplateName = DSPlvwTemplateList.SelectedItems(0).Text.ToString


        'Delete Template...
        i = 0
        Dim XResult As Boolean = False
        Try
            Load_tbl_TEMPLATE_DISPATCH(" WHERE TEMPLATE_NAME = '" & Replace(TowAdminGlobal.TemplateName, "'", "''") & "'")
            x = Me.BindingContext(DS_tbl_TEMPLATE_DISPATCH1, "tbl_TEMPLATE_DISPATCH").Count
            Do Until i >= x
                DS_tbl_TEMPLATE_DISPATCH1.tbl_TEMPLATE_DISPATCH(i).Delete()
                i += 1
            Loop
            ' Only one table is cleared here, so a single save writes every deletion for the
            ' template.
            Save_tbl_TEMPLATE_DISPATCH()

            TowAdminGlobal.ProcessingPause = True
            MsgBox("Template Successfully Deleted.", vbOKOnly, "Delete Template")
            TowAdminGlobal.ProcessingPause = False

            FillDSPTemplates()
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": DSPbtnDelete (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False
        End Try

        TowAdminGlobal.XProcessCount -= 1
        If TowAdminGlobal.XProcessCount <= 0 Then
            TowAdminGlobal.XProcessCount = 0
            TowAdminGlobal.WorkingBit = False
            XProcessing = Nothing
            GC.Collect()

        End If
DSPbtnDeleteExit:

    End Sub


    '******************************************************************************************
    'END --- DISPATCH TEMPLATE SECTION
    '******************************************************************************************
#End Region


    ''' <summary>
    ''' Loads the tbl_IMPOUNDS rows that match WhereClause into DS_tbl_IMPOUNDS1, retrying while the
    ''' database reports a lock. DBLockedFail ends True when the user stops waiting or a non-lock
    ''' error occurs, and callers can read it after the call. Errors are logged and shown here and
    ''' do not reach the caller.
    ''' </summary>
    Private Sub Load_tbl_IMPOUNDS(WhereClause As String)
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            ' DBLocked starts True and leaves the loop in three ways: a successful Fill, the user
            ' declining to wait, or a non-lock error that is rethrown.
            Do While TowAdminGlobal.DBLocked = True
                Try
                    ' WhereClause is appended right after the table name, so it must be empty,
                    ' which loads every row, or start with a space, as in " WHERE INVOICE_NUMBER =
                    ' '...'".
                    DA_tbl_IMPOUNDS.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_IMPOUNDS() & " FROM tbl_IMPOUNDS" & WhereClause
                    ' Fill adds to whatever the dataset already holds, so clearing first keeps
                    ' rows from an earlier load out of this result.
                    DS_tbl_IMPOUNDS1.Clear()

                    ' The connection is opened only if it is closed, and the Finally below closes
                    ' it after each attempt, whether the attempt succeeded or failed.
                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_IMPOUNDS.Fill(DS_tbl_IMPOUNDS1)
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False


                Catch ex As Exception
                    ' When DBException returns True for the message, the error is treated as a
                    ' lock and retried. Any other error is logged, sets DBLockedFail, and is
                    ' rethrown to the outer handler.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        ' DBLockedRetry counts lock failures since the last prompt. Failures one
                        ' to five log "Retry 1 of 5" through "Retry 5 of 5", and the sixth finds
                        ' the count at 5 and asks the user. No stops the loop with DBLockedFail
                        ' True; Yes resets the count, so the next message reads "Retry 1 of 5"
                        ' again.
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else
                                TowAdminGlobal.AppendSB("Yes")

                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If

                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            ' Waits while DBLockedPause is True, then sets it True again so the
                            ' next lock failure also waits. Nothing inside this method clears the
                            ' flag.
                            Do While TowAdminGlobal.DBLockedPause = True
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            Loop
            ' Puts the shared lock flags back to their starting values for the next load, while
            ' DBLockedFail and DBLockedProceed keep this call's outcome. A rethrown error skips
            ' this reset.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            ' Catches the rethrown non-lock error and anything else raised in the method, and
            ' reports it to the user instead of passing it on.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Impound (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        If TowAdminGlobal.DBLockedProceed = True Then


        Else


        End If


    End Sub

    ''' <summary>
    ''' Uses the same lock-retry pattern as Load_tbl_IMPOUNDS on tbl_TRANSPORTS and
    ''' DS_tbl_TRANSPORTS1. The template handlers use it to find the working transport by
    ''' INVOICE_NUMBER. Errors are reported here and not passed on, so a caller learns of a failed
    ''' load only through DBLockedFail.
    ''' </summary>
    Private Sub Load_tbl_TRANSPORTS(WhereClause As String)
        Try
            TowAdminGlobal.DBLockedRetry = 0
            TowAdminGlobal.DBLockedProceed = True
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedFail = False
            Do While TowAdminGlobal.DBLocked = True
                Try
                    ' The column list comes from FieldList_tbl_TRANSPORTS, and the handlers pass
                    ' WHERE clauses with single quotes already doubled.
                    DA_tbl_TRANSPORTS.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_TRANSPORTS() & " FROM tbl_TRANSPORTS" & WhereClause
                    DS_tbl_TRANSPORTS1.Clear()

                    If OleDbConnection1.State = ConnectionState.Closed Then OleDbConnection1.Open()
                    DA_tbl_TRANSPORTS.Fill(DS_tbl_TRANSPORTS1)
                    If TowAdminGlobal.DBLockedRetry > 0 Then
                        TowAdminGlobal.AppendSB("Lock Resolved, Access Success")
                    End If
                    TowAdminGlobal.DBLocked = False


                Catch ex As Exception
                    ' Lock errors take the same counted retry and prompt path as in
                    ' Load_tbl_IMPOUNDS.
                    If TowAdminGlobal.DBException(ex.Message.ToString) Then
                        If TowAdminGlobal.DBLockedRetry >= 5 Then
                            TowAdminGlobal.AppendSB("Continue to Wait?")
                            TowAdminGlobal.ProcessingPause = True
                            If MsgBox("Database is still locked, do you wish to wait?", vbYesNo, "TowAdmin Database Locked") = vbNo Then
                                TowAdminGlobal.AppendSB("No")
                                TowAdminGlobal.DBLockedProceed = False
                                TowAdminGlobal.DBLocked = False
                                TowAdminGlobal.DBLockedFail = True

                            Else
                                TowAdminGlobal.AppendSB("Yes")

                            End If
                            TowAdminGlobal.DBLockedRetry = 0
                            TowAdminGlobal.ProcessingPause = False
                        End If

                        If TowAdminGlobal.DBLockedProceed Then
                            TowAdminGlobal.AppendSB("Database is Locked, Retry " & TowAdminGlobal.DBLockedRetry + 1 & " of 5 in One Moment...")
                            TowAdminGlobal.DBLockedRetry += 1
                            Do While TowAdminGlobal.DBLockedPause = True
                            Loop
                            TowAdminGlobal.DBLockedPause = True
                        End If
                    Else
                        TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport (1)")
                        TowAdminGlobal.AppendSB("Message: " & ex.Message)
                        TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
                        TowAdminGlobal.LogGSB()
                        TowAdminGlobal.DBLockedProceed = False
                        TowAdminGlobal.DBLocked = False
                        TowAdminGlobal.DBLockedFail = True
                        Throw ex
                    End If
                Finally
                    OleDbConnection1.Close()
                End Try

            Loop
            ' Resets the shared flags for the next loader call, as Load_tbl_IMPOUNDS does.
            TowAdminGlobal.DBLocked = True
            TowAdminGlobal.DBLockedPause = True
            TowAdminGlobal.DBLockedRetry = 0
        Catch ex As Exception
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load Transport (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
            TowAdminGlobal.ProcessingPause = True
            TowAdminGlobal.SplashPause = True
            MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, vbOKOnly, Me.Text.ToString & " Error")
            TowAdminGlobal.SplashPause = False
            TowAdminGlobal.ProcessingPause = False

        End Try

        If TowAdminGlobal.DBLockedProceed = True Then


        Else


        End If


    End Sub

End Class
