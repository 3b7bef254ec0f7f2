' These handlers drive the commission panel and the pickup and drop lookup pairs on the transport
' form. Checking commission loads tbl_COMMISSION and clears any rows it has, unlocks the panel and
' fills the base and mileage boxes from row 0 of tbl_TRANSPORTS. Unchecking locks the panel,
' deletes the commission rows, saves and then reloads the dataset. In each lookup pair, the check
' box enables its combo, TextChanged autocompletes through a cbo routine, and LostFocus copies the
' matching billing or property row into the pickup or drop boxes. SubFormLoading and NoEvents are
' shared guards: handlers exit while either is set, and the autocomplete code also uses NoEvents
' to stop its own re-entry.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

#Region "MOVE OVER HERE"

    Private Sub MSCchkCommission_CheckedChanged(sender As Object, e As EventArgs) Handles MSCchkCommission.CheckedChanged
        ' Setting Checked from code during load, or while another handler holds NoEvents, must not
        ' start a load, delete or save.
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If MSCchkCommission.Checked = True Then
            WorkingBit = True
            ' XProcessCount counts nested busy operations and is raised before the test, so only
            ' the outermost call starts xt. For example, 0 becomes 1 and xt starts, while a nested
            ' call takes it from 1 to 2 and starts nothing.
            XProcessCount += 1
            Dim xt As New ClassXProcessing(10)

            '******************************************************************
            If XProcessCount <= 1 Then
                ' Resets a stray negative count to 1 so the matching decrement below returns it to
                ' 0.
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xt.Start()
            End If
            '******************************************************************


            Load_tbl_COMMISSION() ' Load this

            ' The binding count reflects the rows just loaded, so the delete runs only when there
            ' is something to remove.
            If BindingContext(DS_tbl_COMMISSION1, "tbl_COMMISSION").Count > 0 Then
                Delete_tbl_COMMISSION() ' Clear this only if it has data, otherwise who cares
            End If

            ' The busy window closes here, before the panel setup below. The outer caller clears
            ' WorkingBit and drops xt only when the count reaches 0, so a nested call leaves the
            ' outer busy state alone.
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xt = Nothing
                GC.Collect()
            End If


            Try
                ' The Else branch and MSCchkCommissionModify_CheckedChanged enable and disable the
                ' same controls. A control added here must be added there too.
                MSCpnlCommission.Enabled = True ' Enables everything in the panel
                MSCtxtCommissionBase.Enabled = True
                MSCtxtCommissionMileage.Enabled = True
                MSCbtnCommissionSave.Enabled = True
                MSCradRateDefault.Enabled = True
                MSCradRateSelect.Enabled = True
                MSCcboRateSelect.Enabled = True
                MSClblCustomRate.Enabled = True
                MSClblRateSelect.Enabled = True

                ' Checking the default radio raises MSCradRateDefault_CheckedChanged, unless
                ' NoEvents is set, which swaps the rate labels when rate rows exist.
                MSCradRateDefault.Checked = True
                ' Only row 0 of tbl_TRANSPORTS is read. An empty table throws and ends in the
                ' Catch below.
                MSCtxtCommissionBase.Text = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BASE_RATE
                ' Mileage is pickup distance times pickup rate, plus drop distance times drop
                ' rate, plus extra miles times extra-miles rate, all as Single. For example, 10×2
                ' + 5×2 + 3×1.5 = 20 + 10 + 4.5 = 34.5. A DBNull field makes CSng throw.
                MSCtxtCommissionMileage.Text = (CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_DISTANCE) * CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_RATE)) + (CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_DISTANCE) * CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_RATE)) + (CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES) * CSng(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES_RATE))
                ' The flag changes only the in-memory row. Nothing in this branch saves it.
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMISSION = True
            Catch ex As Exception

                ' The message and stack are appended with AppendSB and written by LogGSB. Both
                ' pause flags stay True while the message box is open.
                AppendSB(Me.Name.ToString & ": Activate_Commission (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
        Else
            ' Clears and locks the same controls the checked branch unlocked, before the save
            ' starts.
            MSCtxtCommissionBase.Text = ""
            MSCtxtCommissionMileage.Text = ""
            MSCtxtCommissionBase.Enabled = False
            MSCtxtCommissionMileage.Enabled = False
            MSCbtnCommissionSave.Enabled = False
            MSCpnlCommission.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False

            ' Same nested busy counter as above, but here the decrement waits until after the save
            ' and reload, so the whole save runs inside the busy window.
            WorkingBit = True
            XProcessCount += 1
            Dim xt As New ClassXProcessing(10)

            '******************************************************************
            If XProcessCount <= 1 Then
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xt.Start()
            End If
            '******************************************************************


            Try
                AppendSB("Saving Changes...")
                ' SecurityNoEvents is True only for the NoNulls call.
                SecurityNoEvents = True
                NoNulls()
                SecurityNoEvents = False
                ' Order matters: the security log is saved, commission rows are deleted, and the
                ' flag is cleared, all before SaveDataSet. Clearing the flag after SaveDataSet
                ' would leave it unsaved, because ReloadDataSet then replaces the data.
                Save_tbl_SECLOG()
                Delete_tbl_COMMISSION()
                DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COMMISSION = False
                SaveDataSet()
                AppendSB("Changes Saved")
                ReloadDataSet()
                ' ComboSelect runs with NoEvents set, so selection changes from the reloaded data
                ' make every handler in this file exit at once.
                NoEvents = True
                ComboSelect()
                NoEvents = False
                ' Rebinds the file list and form fields from the freshly reloaded dataset.
                FillFileListView()
                DataFill()
            Catch ex As Exception

                ' The suffix (2) marks the save branch in the log, apart from the load branch's
                ' (1).
                AppendSB(Me.Name.ToString & ": Activate_Commission (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' Runs even without an exception, so the "Saving Changes..." and "Changes Saved" lines
            ' appended above are written out.
            LogGSB()
            XProcessCount -= 1
            If XProcessCount <= 0 Then
                XProcessCount = 0
                WorkingBit = False
                xt = Nothing
                GC.Collect()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles only whether the commission controls can be edited. It loads, deletes and saves
    ''' nothing, and it leaves MSCpnlCommission.Enabled unchanged.
    ''' </summary>
    Private Sub MSCchkCommissionModify_CheckedChanged(sender As Object, e As EventArgs) Handles MSCchkCommissionModify.CheckedChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If MSCchkCommissionModify.Checked = True Then
            MSCtxtCommissionBase.Enabled = True
            MSCtxtCommissionMileage.Enabled = True
            MSCbtnCommissionSave.Enabled = True
            MSCradRateDefault.Enabled = True
            MSCradRateSelect.Enabled = True
            MSCcboRateSelect.Enabled = True
            MSClblCustomRate.Enabled = True
            MSClblRateSelect.Enabled = True


            ' Matches the state MSCradRateSelect_CheckedChanged leaves, hiding the custom-rate
            ' label when select mode is already on.
            If MSCradRateSelect.Checked = True Then
                MSClblCustomRate.Visible = False
            End If

        Else
            MSCtxtCommissionBase.Enabled = False
            MSCtxtCommissionMileage.Enabled = False
            MSCbtnCommissionSave.Enabled = False
            MSCradRateDefault.Enabled = False
            MSCradRateSelect.Enabled = False
            MSCcboRateSelect.Enabled = False
            MSClblCustomRate.Enabled = False
            MSClblRateSelect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the radio becomes checked. If tbl_COMMISSION_RATE has no rows, both labels
    ''' keep their current visibility.
    ''' </summary>
    Private Sub MSCradRateDefault_CheckedChanged(sender As Object, e As EventArgs) Handles MSCradRateDefault.CheckedChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If MSCradRateDefault.Checked = True Then
            If BindingContext(DS_tbl_COMMISSION_RATE1, "tbl_COMMISSION_RATE").Count > 0 Then
                MSClblRateSelect.Visible = False
                MSClblCustomRate.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the default radio, this swap does not depend on any rate rows existing.
    ''' </summary>
    Private Sub MSCradRateSelect_CheckedChanged(sender As Object, e As EventArgs) Handles MSCradRateSelect.CheckedChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If MSCradRateSelect.Checked = True Then
            MSClblRateSelect.Visible = True
            MSClblCustomRate.Visible = False
        End If
    End Sub

    ' TOWchkCAMPickup_CheckedChanged Enables/disables the COMBO BOX only not the PAIR.
    ' TOWcboCAMPickup_TextChanged is a PAIR CONTROL. When you select a name from the combobox, many other fields will populate.
    ' TOW... groupings of controls are PAIR CONTROLS. They talk to each other and they are named for each other.
    Private Sub TOWchkCAMPickup_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkCAMPickup.CheckedChanged
        ' Only the combo is toggled. The pickup text boxes are filled by
        ' TOWcboCAMPickup_LostFocus, which does nothing while this box is unchecked.
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If TOWchkCAMPickup.Checked = True Then
            TOWcboCAMPickup.Enabled = True
        Else
            TOWcboCAMPickup.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Drop counterpart of TOWchkCAMPickup_CheckedChanged, toggling only TOWcboCAMDrop.
    ''' </summary>
    Private Sub TOWchkCAMDrop_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkCAMDrop.CheckedChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If NoEvents = True Then Exit Sub
        If TOWchkCAMDrop.Checked = True Then
            TOWcboCAMDrop.Enabled = True
        Else
            TOWcboCAMDrop.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs only while an item is selected (SelectedIndex &gt; -1). NoEvents also works as a
    ''' re-entry guard here, because setting SelectedIndex and Text below raises TextChanged again
    ''' and that nested call must exit.
    ''' </summary>
    Private Sub TOWcboCAMPickup_TextChanged(sender As Object, e As EventArgs) Handles TOWcboCAMPickup.TextChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWcboCAMPickup.SelectedIndex > -1 Then
            If NoEvents = True Then
                ' A nested call that sees empty text clears NoEvents. Otherwise NoEvents stays
                ' True until the LostFocus Finally clears it.
                If Me.TOWcboCAMPickup.Text = "" Then
                    NoEvents = False
                End If
                Exit Sub
            End If
            NoEvents = True
            Dim xVal As Integer
            Dim xName As String = ""
            Dim xcName As String = ""
            Dim xFocusLast As Integer
            ' cboCAMPickup fills xVal, xName, xFocusLast and xcName. When it returns -2 the method
            ' exits with NoEvents still True.
            cboCAMPickup(xVal, xName, xFocusLast, xcName)
            If xVal = -2 Then
                'We are in the startup
                Exit Sub
            End If
            ' This assignment raises TextChanged, and the nested call exits on NoEvents. NoEvents
            ' is set again next in case that call cleared it on empty text.
            TOWcboCAMPickup.SelectedIndex = xVal
            NoEvents = True
            TOWcboCAMPickup.Text = xName
            ' Equal names mean the entry is complete, so focus moves on and triggers the LostFocus
            ' fill. Otherwise the list drops down and the text after xFocusLast is selected. For
            ' example, a typed "Ac" with xFocusLast 2 and xName "Acme" gives Select(2, 2),
            ' highlighting "me".
            If xName = xcName Then
                TOWtxtPickupLocation.Focus()
            Else
                TOWcboCAMPickup.DroppedDown = True
                TOWcboCAMPickup.Select(xFocusLast, TOWcboCAMPickup.Text.Length - xFocusLast)
            End If
        End If
    End Sub
    Private Sub TOWcboCAMPickup_LostFocus(sender As Object, e As EventArgs) Handles TOWcboCAMPickup.LostFocus
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWchkCAMPickup.Checked = False Then Exit Sub
        ' The combo text passes through SQLStringPrepSQL before it goes inside the quoted filter
        ' expressions below.
        Dim xSearchCriteria As String = SQLStringPrepSQL(Me.TOWcboCAMPickup.Text)
        Try
            Try
                ' Empty text clears all five pickup boxes. Otherwise an exact BILLING_NAME match
                ' is tried first, then a prefix match using the * wildcard. With no match at all
                ' the boxes keep their values.
                If TOWcboCAMPickup.Text = "" Then
                    TOWtxtPickupLocation.Text = ""
                    TOWtxtPickupAddress.Text = ""
                    TOWtxtPickupCity.Text = ""
                    TOWtxtPickupState.Text = ""
                    TOWtxtPickupZip.Text = ""
                ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'").Length < 1 Then
                    If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'").Length < 1 Then
                        ' No action.
                    Else
                        ' Select runs again for each field and takes element 0 of the prefix
                        ' matches, so the first row returned wins when several names share the
                        ' prefix.
                        TOWtxtPickupLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_NAME")
                        TOWtxtPickupAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_ADDRESS")
                        TOWtxtPickupCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_CITY")
                        TOWtxtPickupState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_STATE")
                        TOWtxtPickupZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_ZIP")
                    End If
                Else
                    ' A DBNull field makes its assignment throw. Boxes already set earlier in this
                    ' sequence keep their new values.
                    TOWtxtPickupLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_NAME")
                    TOWtxtPickupAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_ADDRESS")
                    TOWtxtPickupCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_CITY")
                    TOWtxtPickupState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_STATE")
                    TOWtxtPickupZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_ZIP")
                End If
            Catch ex As Exception

                ' Errors are only logged here, with no message box, unlike the commission handler.
                AppendSB(Me.Name.ToString & ": CAMPickupLF (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
        Finally
            ' The Finally always clears NoEvents. This is where the flag set by the autocomplete
            ' TextChanged handler is released, along with any NoEvents set elsewhere.
            NoEvents = False
        End Try
    End Sub
    ''' <summary>
    ''' Drop counterpart of TOWcboCAMPickup_TextChanged, using cboCAMDrop and moving focus to
    ''' TOWtxtDropLocation when the name is complete.
    ''' </summary>
    Private Sub TOWcboCAMDrop_TextChanged(sender As Object, e As EventArgs) Handles TOWcboCAMDrop.TextChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWcboCAMDrop.SelectedIndex > -1 Then
            If NoEvents = True Then
                If Me.TOWcboCAMDrop.Text = "" Then
                    NoEvents = False
                End If
                Exit Sub
            End If
            NoEvents = True
            Dim xVal As Integer
            Dim xName As String = ""
            Dim xcName As String = ""
            Dim xFocusLast As Integer
            cboCAMDrop(xVal, xName, xFocusLast, xcName)
            If xVal = -2 Then
                'We are in the startup
                Exit Sub
            End If
            TOWcboCAMDrop.SelectedIndex = xVal
            NoEvents = True
            TOWcboCAMDrop.Text = xName
            If xName = xcName Then
                TOWtxtDropLocation.Focus()
            Else
                TOWcboCAMDrop.DroppedDown = True
                TOWcboCAMDrop.Select(xFocusLast, TOWcboCAMDrop.Text.Length - xFocusLast)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same exact-then-prefix lookup in tbl_BILLING, filling the five drop boxes instead of the
    ''' pickup ones.
    ''' </summary>
    Private Sub TOWcboCAMDrop_LostFocus(sender As Object, e As EventArgs) Handles TOWcboCAMDrop.LostFocus
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWchkCAMDrop.Checked = False Then Exit Sub
        Dim xSearchCriteria As String = SQLStringPrepSQL(Me.TOWcboCAMDrop.Text)
        Try
            Try
                If TOWcboCAMDrop.Text = "" Then
                    TOWtxtDropLocation.Text = ""
                    TOWtxtDropAddress.Text = ""
                    TOWtxtDropCity.Text = ""
                    TOWtxtDropState.Text = ""
                    TOWtxtDropZip.Text = ""
                ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'").Length < 1 Then
                    If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'").Length < 1 Then
                        ' No action.
                    Else
                        TOWtxtDropLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_NAME")
                        TOWtxtDropAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_ADDRESS")
                        TOWtxtDropCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_CITY")
                        TOWtxtDropState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_STATE")
                        TOWtxtDropZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & xSearchCriteria & "*'")(0)("BILLING_ZIP")
                    End If
                Else
                    TOWtxtDropLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_NAME")
                    TOWtxtDropAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_ADDRESS")
                    TOWtxtDropCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_CITY")
                    TOWtxtDropState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_STATE")
                    TOWtxtDropZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & xSearchCriteria & "'")(0)("BILLING_ZIP")
                End If
            Catch ex As Exception

                AppendSB(Me.Name.ToString & ": CAMDropLF (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
        Finally
            NoEvents = False
        End Try
    End Sub
    ''' <summary>
    ''' Property counterpart of TOWchkCAMPickup_CheckedChanged, toggling only TOWcboPAMPickup.
    ''' </summary>
    Private Sub TOWchkPAMPickup_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkPAMPickup.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWchkPAMPickup.Checked = True Then
            TOWcboPAMPickup.Enabled = True
        Else
            TOWcboPAMPickup.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enables or disables only TOWcboPAMDrop.
    ''' </summary>
    Private Sub TOWchkPAMDrop_CheckedChanged(sender As Object, e As EventArgs) Handles TOWchkPAMDrop.CheckedChanged
        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        If TOWchkPAMDrop.Checked = True Then
            TOWcboPAMDrop.Enabled = True
        Else
            TOWcboPAMDrop.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same autocomplete flow as the CAM pickup pair, through cboPAMPickup. On completion it
    ''' focuses the same TOWtxtPickupLocation box the CAM pair uses.
    ''' </summary>
    Private Sub TOWcboPAMPickup_TextChanged(sender As Object, e As EventArgs) Handles TOWcboPAMPickup.TextChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWcboPAMPickup.SelectedIndex > -1 Then
            If NoEvents = True Then
                If Me.TOWcboPAMPickup.Text = "" Then
                    NoEvents = False
                End If
                Exit Sub
            End If
            NoEvents = True
            Dim xVal As Integer
            Dim xName As String = ""
            Dim xcName As String = ""
            Dim xFocusLast As Integer
            cboPAMPickup(xVal, xName, xFocusLast, xcName)
            If xVal = -2 Then
                'We are in the startup
                Exit Sub
            End If
            TOWcboPAMPickup.SelectedIndex = xVal
            NoEvents = True
            TOWcboPAMPickup.Text = xName
            If xName = xcName Then
                TOWtxtPickupLocation.Focus()
            Else
                TOWcboPAMPickup.DroppedDown = True
                TOWcboPAMPickup.Select(xFocusLast, TOWcboPAMPickup.Text.Length - xFocusLast)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up tbl_PROPERTY by PROPERTY_NAME, exact match first and then prefix. It writes the
    ''' same pickup boxes as TOWcboCAMPickup_LostFocus, so whichever combo loses focus last sets
    ''' them.
    ''' </summary>
    Private Sub TOWcboPAMPickup_LostFocus(sender As Object, e As EventArgs) Handles TOWcboPAMPickup.LostFocus
        If SubFormLoading = True Then Exit Sub
        If TOWchkPAMPickup.Checked = False Then Exit Sub
        Dim xSearchCriteria As String = SQLStringPrepSQL(Me.TOWcboPAMPickup.Text)
        Try
            Try
                If TOWcboPAMPickup.Text = "" Then
                    TOWtxtPickupLocation.Text = ""
                    TOWtxtPickupAddress.Text = ""
                    TOWtxtPickupCity.Text = ""
                    TOWtxtPickupState.Text = ""
                    TOWtxtPickupZip.Text = ""
                ElseIf DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'").Length < 1 Then
                    ' With no exact or prefix property match, the pickup boxes keep whatever they
                    ' held before.
                    If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'").Length < 1 Then
                        ' No action.
                    Else
                        TOWtxtPickupLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'")(0)("PROPERTY_NAME")
                        TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'")(0)("PROPERTY_ADDRESS")
                        TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'")(0)("PROPERTY_CITY")
                        TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'")(0)("PROPERTY_STATE")
                        TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & xSearchCriteria & "*'")(0)("PROPERTY_ZIP")

                    End If
                Else
                    TOWtxtPickupLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'")(0)("PROPERTY_NAME")
                    TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'")(0)("PROPERTY_ADDRESS")
                    TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'")(0)("PROPERTY_CITY")
                    TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'")(0)("PROPERTY_STATE")
                    TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & xSearchCriteria & "'")(0)("PROPERTY_ZIP")
                End If
            Catch ex As Exception

                ' Logged under its own label so property lookup failures can be told apart from
                ' billing ones.
                AppendSB(Me.Name.ToString & ": PAMPickupLF (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
            End Try
        Finally
            NoEvents = False
        End Try
    End Sub
    ''' <summary>
    ''' Property drop autocomplete through cboPAMDrop, using the same NoEvents re-entry guard. On
    ''' completion focus moves to TOWtxtDropLocation.
    ''' </summary>
    Private Sub TOWcboPAMDrop_TextChanged(sender As Object, e As EventArgs) Handles TOWcboPAMDrop.TextChanged
        If SubFormLoading = True Then Exit Sub ' Disable event during form load
        If TOWcboPAMDrop.SelectedIndex > -1 Then
            If NoEvents = True Then
                If Me.TOWcboPAMDrop.Text = "" Then
                    NoEvents = False
                End If
                Exit Sub
            End If
            NoEvents = True
            Dim xVal As Integer
            Dim xName As String = ""
            Dim xcName As String = ""
            Dim xFocusLast As Integer
            cboPAMDrop(xVal, xName, xFocusLast, xcName)
            If xVal = -2 Then
                'We are in the startup
                Exit Sub
            End If
            ' Setting the index raises TextChanged again. The nested call exits on NoEvents, which
            ' is set once more before the text is written.
            TOWcboPAMDrop.SelectedIndex = xVal
            NoEvents = True
            TOWcboPAMDrop.Text = xName
            If xName = xcName Then
                TOWtxtDropLocation.Focus()
            Else
                TOWcboPAMDrop.DroppedDown = True
                TOWcboPAMDrop.Select(xFocusLast, TOWcboPAMDrop.Text.Length - xFocusLast)
            End If
        End If
    End Sub
#End Region

End Class
