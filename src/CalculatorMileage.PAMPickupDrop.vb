' Fills the pickup and drop address boxes from the property table when the user leaves the pickup
' or drop combo, and drives type-ahead completion in the drop combo. Each LostFocus handler
' escapes the typed name with SQLStringPrepSQL, tries an exact PROPERTY_NAME match in
' DS_tbl_PROPERTY2.tbl_PROPERTY, then a prefix match, and copies address, city, state and zip from
' the first row found. The handlers share the form-level NoEvents flag: the drop TextChanged
' handler sets it before rewriting the combo's own text, and both LostFocus handlers clear it.
' SubFormLoading turns all three handlers off while the form loads.
Imports System.Web

Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class CalculatorMileage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when the pickup checkbox is checked. An empty combo clears the four pickup boxes,
    ''' and a name with no match leaves them as they were.
    ''' </summary>
    Private Sub TOWcboPAMPickup_LostFocus(sender As Object, e As EventArgs) Handles TOWcboPAMPickup.LostFocus
        If Not SubFormLoading Then
            If TOWchkPAMPickup.Checked Then
                'have pickup name
                Dim PickupNameEsc As String = SQLStringPrepSQL(TOWcboPAMPickup.Text)
                ' Any failure in the lookups is written to the log through AppendSB and LogGSB.
                ' Finally clears NoEvents on every path, including the early Exit Sub, so the drop
                ' handler's type-ahead can run again.
                Try
                    'Find Pickup
                    If TOWcboPAMPickup.Text = "" Then
                        TOWtxtPickupAddress.Text = ""
                        TOWtxtPickupCity.Text = ""
                        TOWtxtPickupState.Text = ""
                        TOWtxtPickupZip.Text = ""
                    ElseIf DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & PickupNameEsc & "'").Length < 1 Then
                        'no exact, see if partial
                        If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & PickupNameEsc & "*'").Length < 1 Then
                            ' Neither an exact nor a prefix match exists, so the boxes keep their
                            ' previous values.
                            Exit Sub
                        Else
                            'partial
                            TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & PickupNameEsc & "*'")(0)("PROPERTY_ADDRESS")
                            ' Each field runs the same prefix Select again and reads row 0 of the
                            ' result. For example, typing "Oak" takes its fields from whichever
                            ' "Oak…" property Select returns first.
                            TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & PickupNameEsc & "*'")(0)("PROPERTY_CITY")
                            TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & PickupNameEsc & "*'")(0)("PROPERTY_STATE")
                            TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & PickupNameEsc & "*'")(0)("PROPERTY_ZIP")
                        End If

                    Else
                        'exact
                        TOWtxtPickupAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & PickupNameEsc & "'")(0)("PROPERTY_ADDRESS")
                        ' The exact match found by the ElseIf test is looked up again for each
                        ' field. If names repeat, the first row returned wins.
                        TOWtxtPickupCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & PickupNameEsc & "'")(0)("PROPERTY_CITY")
                        TOWtxtPickupState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & PickupNameEsc & "'")(0)("PROPERTY_STATE")
                        TOWtxtPickupZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & PickupNameEsc & "'")(0)("PROPERTY_ZIP")

                    End If
                Catch ex As Exception
                    ' The tag "PAMPickupLF (1)" identifies this handler in the log.
                    AppendSB(Me.Name.ToString & ": PAMPickupLF (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    NoEvents = False
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Type-ahead for the drop combo runs only when an item is selected and NoEvents is False. The
    ''' handler reads back index, text, selection start and marker from cboPAMDrop after the call.
    ''' </summary>
    Private Sub TOWcboPAMDrop_TextChanged(sender As Object, e As EventArgs) Handles TOWcboPAMDrop.TextChanged
        If Not SubFormLoading Then
            If TOWcboPAMDrop.SelectedIndex > -1 Then
                If Not NoEvents Then
                    ' This is set before the combo is changed so that the TextChanged events
                    ' raised below skip the completion logic.
                    NoEvents = True

                    Dim myIndex As Integer
                    Dim myText As String = ""
                    Dim mySelectIndex As Integer
                    Dim myMarker As String = ""
                    cboPAMDrop(myIndex, myText, mySelectIndex, myMarker)

                    ' -2 aborts the handler with NoEvents still True. It stays True until a
                    ' LostFocus handler runs or the text becomes empty.
                    If myIndex = -2 Then
                        Exit Sub
                    End If

                    TOWcboPAMDrop.SelectedIndex = myIndex

                    ' This is set again because the SelectedIndex change above can raise
                    ' TextChanged, whose Else branch clears the flag when the text is empty.
                    NoEvents = True
                    TOWcboPAMDrop.Text = myText

                    ' Text equal to the marker means completion is finished, so focus moves on.
                    ' Otherwise the list opens and the untyped tail is selected. For example, with
                    ' "Oak Plaza" and mySelectIndex 3, Select(3, 6) highlights "Plaza", so the
                    ' next keystroke replaces it.
                    If myText = myMarker Then
                        TOWtxtDropAddress.Focus()
                    Else
                        TOWcboPAMDrop.DroppedDown = True
                        TOWcboPAMDrop.Select(mySelectIndex, TOWcboPAMDrop.Text.Length - mySelectIndex)

                    End If


                Else
                    ' While NoEvents is True, only an emptied combo resets it.
                    If TOWcboPAMDrop.Text = "" Then
                        NoEvents = False
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the pickup handler for the drop fields, gated by the drop checkbox.
    ''' </summary>
    Private Sub TOWcboPAMDrop_LostFocus(sender As Object, e As EventArgs) Handles TOWcboPAMDrop.LostFocus
        If Not SubFormLoading Then
            If TOWchkPAMDrop.Checked Then
                'have drop name
                Dim DropNameEsc As String = SQLStringPrepSQL(TOWcboPAMDrop.Text)
                Try
                    'Find Drop
                    If TOWcboPAMDrop.Text = "" Then
                        TOWtxtDropAddress.Text = ""
                        TOWtxtDropCity.Text = ""
                        TOWtxtDropState.Text = ""
                        TOWtxtDropZip.Text = ""
                    ElseIf DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & DropNameEsc & "'").Length < 1 Then
                        'no exact, see if partial
                        If DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & DropNameEsc & "*'").Length < 1 Then
                            ' No match leaves the drop boxes unchanged. Finally still runs.
                            Exit Sub
                        Else
                            'partial
                            TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & DropNameEsc & "*'")(0)("PROPERTY_ADDRESS")
                            TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & DropNameEsc & "*'")(0)("PROPERTY_CITY")
                            TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & DropNameEsc & "*'")(0)("PROPERTY_STATE")
                            TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME LIKE '" & DropNameEsc & "*'")(0)("PROPERTY_ZIP")
                        End If

                    Else
                        'exact
                        TOWtxtDropAddress.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & DropNameEsc & "'")(0)("PROPERTY_ADDRESS")
                        TOWtxtDropCity.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & DropNameEsc & "'")(0)("PROPERTY_CITY")
                        TOWtxtDropState.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & DropNameEsc & "'")(0)("PROPERTY_STATE")
                        TOWtxtDropZip.Text = DS_tbl_PROPERTY2.tbl_PROPERTY.Select("PROPERTY_NAME = '" & DropNameEsc & "'")(0)("PROPERTY_ZIP")

                    End If
                Catch ex As Exception
                    ' The tag "PAMDropLF (1)" marks this handler's entries in the log.
                    AppendSB(Me.Name.ToString & ": PAMDropLF (1)")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    LogGSB()
                Finally
                    NoEvents = False
                End Try
            End If
        End If
    End Sub

End Class
