' Drives type-ahead completion and lookups for the dispatch form's combo boxes: pickup and drop
' for two account sources, two load lists, a truck list and a driver list. Each TextChanged
' handler asks its matching cbo helper for an index, the completed text, a selection start and the
' typed text. It writes these back into the combo, then either moves focus on or drops the list
' open with the auto-filled tail selected. Each LostFocus handler with a checkbox, when that box
' is ticked, looks the text up in an in-memory DataTable, exact value first and then prefix, and
' copies the first matching row into the location fields or a label. One NoEvents flag, shared by
' all the handlers, swallows the TextChanged events their own writes raise; LostFocus clears it,
' and SubFormLoading switches everything off while the form fills.
Option Strict Off
Option Explicit On

Partial Public Class DSPInformation
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs on every text change, including the ones this handler makes itself, so the guards below
	''' decide whether this pass is a user keystroke worth completing.
	''' </summary>
	Private Sub TOWcboCAMPickup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCAMPickup.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		' Completion is attempted only while the combo has a selected item; SelectedIndex is -1
		' when nothing is selected.
		If TOWcboCAMPickup.SelectedIndex <= -1 Then
			Exit Sub
		End If
		' A set NoEvents means a programmatic write caused this change, so it is ignored. The flag
		' is released here only when the box has been emptied; otherwise it stays set until a
		' LostFocus handler clears it.
		If NoEvents = True Then
			If TOWcboCAMPickup.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		' Raised before the helper runs, so any TextChanged that the helper or the writes below
		' trigger falls into the guard above.
		NoEvents = True
		SelText = ""
		TypedText = ""
		' After this call the four locals are read back as the list index, the completed text, the
		' start of the auto-filled tail and the text the user typed.
		cboCAMPickup(SelLoc, SelText, SelStart, TypedText)
		' -2 marks no usable match. The handler returns without touching the combo and leaves
		' NoEvents set, so later keystrokes are ignored until the text is emptied or a LostFocus
		' handler reaches its reset.
		If SelLoc = -2 Then
			Exit Sub
		End If
		' Setting SelectedIndex can raise TextChanged itself, and if the text goes empty that
		' nested call clears NoEvents. Re-arming the flag on the next line stops the Text
		' assignment after it from recursing into this handler.
		TOWcboCAMPickup.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboCAMPickup.Text = SelText
		' When the completed text equals TypedText, the entry needs no more typing and focus moves
		' to the next field.
		If SelText = TypedText Then
			TOWtxtPickupLocation.Focus()
			Exit Sub
		End If
		' Opening the list and selecting from SelStart to the end highlights only the auto-filled
		' part, so the next keystroke replaces it. Example: with SelStart 2 and completed text
		' "ACME LOT", Select(2, 8 - 2) highlights "ME LOT".
		TOWcboCAMPickup.DroppedDown = True
		TOWcboCAMPickup.Select(SelStart, TOWcboCAMPickup.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Fills the pickup location fields from the billing table when focus leaves the combo, but
	''' only while the pickup checkbox is ticked. The loading and unticked exits return before the
	''' Try, so NoEvents is not reset on those paths.
	''' </summary>
	Private Sub TOWcboCAMPickup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCAMPickup.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkCAMPickup.Checked = False Then
			Exit Sub
		End If
		' Temp is placed between single quotes in every Select filter below; the emptiness test
		' still uses the raw combo text.
		Temp = TowAdminGlobal.SQLStringPrepSQL(TOWcboCAMPickup.Text)
		Try 
			' An empty combo clears all five pickup fields, so no address from a previous account
			' stays behind.
			If TOWcboCAMPickup.Text = "" Then
				TOWtxtPickupLocation.Text = ""
				TOWtxtPickupAddress.Text = ""
				TOWtxtPickupCity.Text = ""
				TOWtxtPickupState.Text = ""
				TOWtxtPickupZip.Text = ""
				
			ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'").Length < 1 Then 
				' Reached when no BILLING_NAME equals the text exactly. The filter falls back to a
				' prefix match, where the trailing * matches any ending; if that also finds
				' nothing, the fields keep whatever they held.
				If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					' The filter is re-run for each field and row 0 is taken each time, so with
					' several prefix matches the first row Select returns supplies all five
					' values. Example: "ACME" with rows "ACME LOT" and "ACME TOWING" and no exact
					' "ACME" fills every field from whichever of the two comes first.
					TOWtxtPickupLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_NAME")
					TOWtxtPickupAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_ADDRESS")
					TOWtxtPickupCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_CITY")
					TOWtxtPickupState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_STATE")
					TOWtxtPickupZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_ZIP")
				End If
			Else
				' Exact-match path; if names are duplicated, the first matching row supplies every
				' field.
				TOWtxtPickupLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_NAME")
				TOWtxtPickupAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_ADDRESS")
				TOWtxtPickupCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_CITY")
				TOWtxtPickupState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_STATE")
				TOWtxtPickupZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_ZIP")
			End If
		Catch ex As Exception
			' Any failure in a lookup or an assignment is appended to the log buffer, tagged with
			' the form name and this handler's label, and then LogGSB is called. The user sees no
			' error, and fields assigned before the failure keep their new values.
			AppendSB(Name.ToString & ": CAMPickupLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			' Clears the shared guard whatever the outcome, which re-enables completion in every
			' combo once this lookup has run.
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Same completion sequence as the billing pickup combo, run through cboCAMDrop; when nothing
	''' is left to complete, focus moves to the drop location box.
	''' </summary>
	Private Sub TOWcboCAMDrop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCAMDrop.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboCAMDrop.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboCAMDrop.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboCAMDrop(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboCAMDrop.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboCAMDrop.Text = SelText
		If SelText = TypedText Then
			TOWtxtDropLocation.Focus()
			Exit Sub
		End If
		TOWcboCAMDrop.DroppedDown = True
		TOWcboCAMDrop.Select(SelStart, TOWcboCAMDrop.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Drop counterpart of the billing lookup: the same exact-then-prefix order on BILLING_NAME,
	''' writing into the drop fields and gated by the drop checkbox.
	''' </summary>
	Private Sub TOWcboCAMDrop_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboCAMDrop.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkCAMDrop.Checked = False Then
			Exit Sub
		End If
		Temp = TowAdminGlobal.SQLStringPrepSQL(TOWcboCAMDrop.Text)
		Try 
			If TOWcboCAMDrop.Text = "" Then
				TOWtxtDropLocation.Text = ""
				TOWtxtDropAddress.Text = ""
				TOWtxtDropCity.Text = ""
				TOWtxtDropState.Text = ""
				TOWtxtDropZip.Text = ""
				
			ElseIf DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'").Length < 1 Then 
				' Prefix fallback; if no row starts with the text, the drop fields are left
				' unchanged.
				If DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					TOWtxtDropLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_NAME")
					TOWtxtDropAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_ADDRESS")
					TOWtxtDropCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_CITY")
					TOWtxtDropState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_STATE")
					TOWtxtDropZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME LIKE '" & Temp & "*'")(0).Item("BILLING_ZIP")
				End If
			Else
				TOWtxtDropLocation.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_NAME")
				TOWtxtDropAddress.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_ADDRESS")
				TOWtxtDropCity.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_CITY")
				TOWtxtDropState.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_STATE")
				TOWtxtDropZip.Text = DS_tbl_BILLING2.tbl_BILLING.Select("BILLING_NAME = '" & Temp & "'")(0).Item("BILLING_ZIP")
			End If
		Catch ex As Exception
			AppendSB(Name.ToString & ": CAMDropLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			' Releases the shared guard after each drop lookup, including one that ended in the
			' Catch.
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Completion for the billing load list. A finished entry moves focus to TOWbtnLoadLF instead
	''' of a text field.
	''' </summary>
	Private Sub TOWcboLoadCAM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboLoadCAM.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboLoadCAM.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboLoadCAM.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboLoadCAM(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboLoadCAM.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboLoadCAM.Text = SelText
		If SelText = TypedText Then
			TOWbtnLoadLF.Focus()
			Exit Sub
		End If
		TOWcboLoadCAM.DroppedDown = True
		TOWcboLoadCAM.Select(SelStart, TOWcboLoadCAM.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Performs no lookup. Its only job, except while the form is loading, is to release the
	''' NoEvents guard the TextChanged handler may have left set.
	''' </summary>
	Private Sub TOWcboLoadCAM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboLoadCAM.LostFocus
		If SubFormLoading = True Then
			Exit Sub
		End If
		NoEvents = False
	End Sub
	
	''' <summary>
	''' Same completion as the billing pickup combo, but through cboPAMPickup. Both pickup sources
	''' feed the same pickup fields, so a later lookup from either combo overwrites an earlier one.
	''' </summary>
	Private Sub TOWcboPAMPickup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPAMPickup.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboPAMPickup.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboPAMPickup.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboPAMPickup(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboPAMPickup.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboPAMPickup.Text = SelText
		If SelText = TypedText Then
			TOWtxtPickupLocation.Focus()
			Exit Sub
		End If
		TOWcboPAMPickup.DroppedDown = True
		TOWcboPAMPickup.Select(SelStart, TOWcboPAMPickup.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Property-table version of the pickup lookup: it matches on PROPERTY_NAME and copies the
	''' PROPERTY_ address columns into the shared pickup fields.
	''' </summary>
	Private Sub TOWcboPAMPickup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPAMPickup.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkPAMPickup.Checked = False Then
			Exit Sub
		End If
		Temp = TowAdminGlobal.SQLStringPrepSQL(TOWcboPAMPickup.Text)
		Try 
			If TOWcboPAMPickup.Text = "" Then
				TOWtxtPickupLocation.Text = ""
				TOWtxtPickupAddress.Text = ""
				TOWtxtPickupCity.Text = ""
				TOWtxtPickupState.Text = ""
				TOWtxtPickupZip.Text = ""
				
			ElseIf DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'").Length < 1 Then 
				' No exact PROPERTY_NAME match, so names starting with the text are tried; a miss
				' here leaves the pickup fields as they were.
				If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					TOWtxtPickupLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_NAME")
					TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_ADDRESS")
					TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_CITY")
					TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_STATE")
					TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_ZIP")
				End If
			Else
				TOWtxtPickupLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_NAME")
				TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_ADDRESS")
				TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_CITY")
				TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_STATE")
				TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_ZIP")
			End If
		Catch ex As Exception
			AppendSB(Name.ToString & ": PAMPickupLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Property-list drop completion; it mirrors the pickup handler but sends focus to the drop
	''' location box.
	''' </summary>
	Private Sub TOWcboPAMDrop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPAMDrop.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboPAMDrop.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboPAMDrop.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboPAMDrop(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboPAMDrop.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboPAMDrop.Text = SelText
		If SelText = TypedText Then
			TOWtxtDropLocation.Focus()
			Exit Sub
		End If
		TOWcboPAMDrop.DroppedDown = True
		TOWcboPAMDrop.Select(SelStart, TOWcboPAMDrop.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Drop lookup against the property table, gated by the property drop checkbox and writing the
	''' shared drop fields.
	''' </summary>
	Private Sub TOWcboPAMDrop_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboPAMDrop.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkPAMDrop.Checked = False Then
			Exit Sub
		End If
		Temp = TowAdminGlobal.SQLStringPrepSQL(TOWcboPAMDrop.Text)
		Try 
			If TOWcboPAMDrop.Text = "" Then
				TOWtxtDropLocation.Text = ""
				TOWtxtDropAddress.Text = ""
				TOWtxtDropCity.Text = ""
				TOWtxtDropState.Text = ""
				TOWtxtDropZip.Text = ""
				
			ElseIf DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'").Length < 1 Then 
				If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					TOWtxtDropLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_NAME")
					TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_ADDRESS")
					TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_CITY")
					TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_STATE")
					TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & Temp & "*'")(0).Item("PROPERTY_ZIP")
				End If
			Else
				TOWtxtDropLocation.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_NAME")
				TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_ADDRESS")
				TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_CITY")
				TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_STATE")
				TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & Temp & "'")(0).Item("PROPERTY_ZIP")
			End If
		Catch ex As Exception
			AppendSB(Name.ToString & ": PAMDropLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Completion for the property load list; like the billing load list, a finished entry moves
	''' focus to TOWbtnLoadLF.
	''' </summary>
	Private Sub TOWcboLoadPAM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboLoadPAM.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboLoadPAM.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboLoadPAM.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboLoadPAM(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboLoadPAM.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboLoadPAM.Text = SelText
		If SelText = TypedText Then
			TOWbtnLoadLF.Focus()
			Exit Sub
		End If
		TOWcboLoadPAM.DroppedDown = True
		TOWcboLoadPAM.Select(SelStart, TOWcboLoadPAM.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Only releases the shared guard, as its billing counterpart does.
	''' </summary>
	Private Sub TOWcboLoadPAM_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboLoadPAM.LostFocus
		If SubFormLoading = True Then
			Exit Sub
		End If
		NoEvents = False
	End Sub
	
	''' <summary>
	''' Truck completion. A finished entry moves focus to the driver checkbox, so truck is entered
	''' before driver.
	''' </summary>
	Private Sub TOWcboTruck_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboTruck.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboTruck.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboTruck.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboTruck(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboTruck.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboTruck.Text = SelText
		If SelText = TypedText Then
			TOWchkDriver.Focus()
			Exit Sub
		End If
		TOWcboTruck.DroppedDown = True
		TOWcboTruck.Select(SelStart, TOWcboTruck.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' Looks the truck text up against TRUCK_NUMBER and shows only the matched number in the label.
	''' </summary>
	Private Sub TOWcboTruck_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboTruck.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkTruck.Checked = False Then
			Exit Sub
		End If
		' Doubling each single quote stops a quote in the typed text from ending the filter's
		' string literal, since the DataTable filter syntax reads two quotes as one.
		Temp = TOWcboTruck.Text.Replace("'", "''")
		Try 
			If TOWcboTruck.Text = "" Then
				TOWlblTruckNumber.Text = ""
			ElseIf DS_tbl_TRUCK2.tbl_TRUCK.Select("TRUCK_NUMBER = '" & Temp & "'").Length < 1 Then 
				' Prefix fallback. Example: "12", with no truck "12" but one "125", shows "125" in
				' the label.
				If DS_tbl_TRUCK2.tbl_TRUCK.Select("TRUCK_NUMBER LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					TOWlblTruckNumber.Text = DS_tbl_TRUCK2.tbl_TRUCK.Select("TRUCK_NUMBER LIKE '" & Temp & "*'")(0).Item("TRUCK_NUMBER")
				End If
			Else
				TOWlblTruckNumber.Text = DS_tbl_TRUCK2.tbl_TRUCK.Select("TRUCK_NUMBER = '" & Temp & "'")(0).Item("TRUCK_NUMBER")
			End If
		Catch ex As Exception
			AppendSB(Name.ToString & ": TruckLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Driver completion. A finished entry moves focus to the test-message checkbox.
	''' </summary>
	Private Sub TOWcboDriver_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboDriver.TextChanged
		Dim SelLoc As Integer
		Dim SelText As String = ""
		Dim SelStart As Integer = 0
		Dim TypedText As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWcboDriver.SelectedIndex <= -1 Then
			Exit Sub
		End If
		If NoEvents = True Then
			If TOWcboDriver.Text = "" Then
				NoEvents = False
			End If
			Exit Sub
		End If
		
		NoEvents = True
		SelText = ""
		TypedText = ""
		cboDriver(SelLoc, SelText, SelStart, TypedText)
		If SelLoc = -2 Then
			Exit Sub
		End If
		TOWcboDriver.SelectedIndex = SelLoc
		NoEvents = True
		TOWcboDriver.Text = SelText
		If SelText = TypedText Then
			TOWchkTestMsg.Focus()
			Exit Sub
		End If
		TOWcboDriver.DroppedDown = True
		TOWcboDriver.Select(SelStart, TOWcboDriver.Text.Length - SelStart)
	End Sub
	
	''' <summary>
	''' The same lookup against EMPLOYEE_CODE, gated by the driver checkbox. The label receives the
	''' matched code itself, not another column of the row.
	''' </summary>
	Private Sub TOWcboDriver_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWcboDriver.LostFocus
		Dim Temp As String = ""
		
		If SubFormLoading = True Then
			Exit Sub
		End If
		If TOWchkDriver.Checked = False Then
			Exit Sub
		End If
		Temp = TOWcboDriver.Text.Replace("'", "''")
		Try 
			If TOWcboDriver.Text = "" Then
				TOWlblDriverName.Text = ""
			ElseIf DS_tbl_EMPLOYEE2.tbl_EMPLOYEE.Select("EMPLOYEE_CODE = '" & Temp & "'").Length < 1 Then 
				' No exact EMPLOYEE_CODE match, so codes starting with the text are tried; a miss
				' leaves the label unchanged.
				If DS_tbl_EMPLOYEE2.tbl_EMPLOYEE.Select("EMPLOYEE_CODE LIKE '" & Temp & "*'").Length < 1 Then
					
				Else
					TOWlblDriverName.Text = DS_tbl_EMPLOYEE2.tbl_EMPLOYEE.Select("EMPLOYEE_CODE LIKE '" & Temp & "*'")(0).Item("EMPLOYEE_CODE")
				End If
			Else
				TOWlblDriverName.Text = DS_tbl_EMPLOYEE2.tbl_EMPLOYEE.Select("EMPLOYEE_CODE = '" & Temp & "'")(0).Item("EMPLOYEE_CODE")
			End If
		Catch ex As Exception
			AppendSB(Name.ToString & ": DriverLF (1)")
			AppendSB("Message: " & ex.Message)
			AppendSB("Stack: " & ex.StackTrace)
			LogGSB()
		Finally
			NoEvents = False
		End Try
	End Sub
	
	''' <summary>
	''' Leaving the pickup ZIP box passes state, ZIP and True to UpdateState, then city, ZIP and
	''' True to UpdateCity, in that order.
	''' </summary>
	Private Sub TOWtxtPickupZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPickupZip.Leave
		UpdateState(TOWtxtPickupState.Text, TOWtxtPickupZip.Text, True)
		UpdateCity(TOWtxtPickupCity.Text, TOWtxtPickupZip.Text, True)
	End Sub
	
	Private Sub TOWtxtPickupState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtPickupState.Leave
		' Leaving the pickup state box passes city, state and ZIP to UpdateZIP with False, the
		' opposite flag to the ZIP handler's calls.
		UpdateZIP(TOWtxtPickupCity.Text, TOWtxtPickupState.Text, TOWtxtPickupZip.Text, False)
	End Sub
End Class
