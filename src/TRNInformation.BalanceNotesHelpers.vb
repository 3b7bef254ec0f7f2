' Supports a transport-record form by converting its text fields to and from placeholders, moving
' long comments into a text file with a linked-file record, computing the balance due, making sure
' a matching RC data row exists, and formatting stored notes as text. NoNulls and NoNullsPeriod
' act as a pair around the same form fields and share the NoEvents flag. SaveComments and
' VerifyRCData read the first row of the loaded transport table, so that table must already hold a
' row when they run. SaveComments uses the shared DBLocked, DBLockedRetry, DBLockedProceed,
' DBLockedFail and DBLockedPause flags to retry while the database is locked, and ProcessingPause
' and SplashPause are raised around every message box.
Imports System.Text

Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Imports System.IO

Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form


#Region " TRN Methods "
    ''' <summary>
    ''' Fills each empty field with a placeholder: "." for text fields and "0" for odometer and
    ''' billing amount fields, so those fields hold a number rather than a period.
    ''' </summary>
    Private Sub NoNulls() 'Members With no prefix assigned Text of period.
        ' The old NoEvents value is kept and put back at the end rather than set to False, so a
        ' caller that had already turned events off still has them off afterwards.
        Dim WasNoEvents As Boolean = NoEvents : NoEvents = True
        If VEHtxtVIN.Text = "" Then VEHtxtVIN.Text = "." 'VEH tab
        If VEHtxtMake.Text = "" Then VEHtxtMake.Text = "."
        If VEHtxtModel.Text = "" Then VEHtxtModel.Text = "."
        If VEHtxtYear.Text = "" Then VEHtxtYear.Text = "."
        If VEHtxtBody.Text = "" Then VEHtxtBody.Text = "."
        If VEHtxtColor.Text = "" Then VEHtxtColor.Text = "."
        If VEHtxtLicensePlateNumber.Text = "" Then VEHtxtLicensePlateNumber.Text = "."
        If VEHtxtLicensePlateState.Text = "" Then VEHtxtLicensePlateState.Text = "."
        If VEHtxtLicensePlateType.Text = "" Then VEHtxtLicensePlateType.Text = "."
        If VEHtxtLicensePlateYear.Text = "" Then VEHtxtLicensePlateYear.Text = "."
        If VEHtxtDriverNumber.Text = "" Then VEHtxtDriverNumber.Text = "."
        If VEHtxtDriverState.Text = "" Then VEHtxtDriverState.Text = "."
        If OWNtxtROAddress.Text = "" Then OWNtxtROAddress.Text = "." 'OWN Tab
        If OWNtxtROCity.Text = "" Then OWNtxtROCity.Text = "."
        If OWNtxtROName.Text = "" Then OWNtxtROName.Text = "."
        If OWNtxtROPhone.Text = "" Then OWNtxtROPhone.Text = "."
        If OWNtxtROState.Text = "" Then OWNtxtROState.Text = "."
        If OWNtxtROZip.Text = "" Then OWNtxtROZip.Text = "."
        If TOWlblDriverName.Text = "" Then TOWlblDriverName.Text = "." 'TOW Tab
        If TOWlblTruckNumber.Text = "" Then TOWlblTruckNumber.Text = "."
        If TOWtxtContactName.Text = "" Then TOWtxtContactName.Text = "."
        If TOWtxtContactPhone.Text = "" Then TOWtxtContactPhone.Text = "."
        If TOWtxtDispatchCallNumber.Text = "" Then TOWtxtDispatchCallNumber.Text = "."
        If TOWtxtDropAddress.Text = "" Then TOWtxtDropAddress.Text = "."
        If TOWtxtDropCity.Text = "" Then TOWtxtDropCity.Text = "."
        If TOWtxtDropLocation.Text = "" Then TOWtxtDropLocation.Text = "."
        If TOWtxtDropState.Text = "" Then TOWtxtDropState.Text = "."
        If TOWtxtDropZip.Text = "" Then TOWtxtDropZip.Text = "."
        If TOWtxtPickupAddress.Text = "" Then TOWtxtPickupAddress.Text = "."
        If TOWtxtPickupCity.Text = "" Then TOWtxtPickupCity.Text = "."
        If TOWtxtPickupLocation.Text = "" Then TOWtxtPickupLocation.Text = "."
        If TOWtxtPickupState.Text = "" Then TOWtxtPickupState.Text = "."
        If TOWtxtPickupZip.Text = "" Then TOWtxtPickupZip.Text = "."
        If TOWtxtTaxRate.Text = "" Then TOWtxtTaxRate.Text = "."
        ' NoNullsPeriod does not list these numeric fields, so a "0" written here stays in the
        ' field after the reverse pass.
        If TOWtxtOdometerDrop.Text = "" Then TOWtxtOdometerDrop.Text = "0"
        If TOWtxtOdometerPickup.Text = "" Then TOWtxtOdometerPickup.Text = "0"
        If BILtxtBillingName.Text = "" Then BILtxtBillingName.Text = "." 'BIL tab
        If BILtxtCollections.Text = "" Then BILtxtCollections.Text = "0"
        If BILtxtDailyRate.Text = "" Then BILtxtDailyRate.Text = "0"
        If BILtxtDropDist.Text = "" Then BILtxtDropDist.Text = "0"
        If BILtxtDropRate.Text = "" Then BILtxtDropRate.Text = "0"
        If BILtxtHourlyRate.Text = "" Then BILtxtHourlyRate.Text = "0"
        If BILtxtPickupDist.Text = "" Then BILtxtPickupDist.Text = "0"
        If BILtxtPickupRate.Text = "" Then BILtxtPickupRate.Text = "0"
        If BILtxtPONumber.Text = "" Then BILtxtPONumber.Text = "."
        If IMPlblCompanyName.Text = "" Then IMPlblCompanyName.Text = "."
        If MSCtxtComments.Text = "" Then MSCtxtComments.Text = "."
        NoEvents = WasNoEvents

    End Sub
    ''' <summary>
    ''' Reverses NoNulls for the text fields only, turning "." back into an empty field. A period
    ''' the user typed alone in one of these fields is cleared in the same way, and fields set to
    ''' "0" are left alone.
    ''' </summary>
    Private Sub NoNullsPeriod()
        Dim WasNoEvents As Boolean = NoEvents : NoEvents = True
        If VEHtxtVIN.Text = "." Then VEHtxtVIN.Text = ""
        If VEHtxtMake.Text = "." Then VEHtxtMake.Text = ""
        If VEHtxtModel.Text = "." Then VEHtxtModel.Text = ""
        If VEHtxtYear.Text = "." Then VEHtxtYear.Text = ""
        If VEHtxtBody.Text = "." Then VEHtxtBody.Text = ""
        If VEHtxtColor.Text = "." Then VEHtxtColor.Text = ""
        If VEHtxtLicensePlateNumber.Text = "." Then VEHtxtLicensePlateNumber.Text = ""
        If VEHtxtLicensePlateState.Text = "." Then VEHtxtLicensePlateState.Text = ""
        If VEHtxtLicensePlateType.Text = "." Then VEHtxtLicensePlateType.Text = ""
        If VEHtxtLicensePlateYear.Text = "." Then VEHtxtLicensePlateYear.Text = ""
        If VEHtxtDriverNumber.Text = "." Then VEHtxtDriverNumber.Text = ""
        If VEHtxtDriverState.Text = "." Then VEHtxtDriverState.Text = ""
        If OWNtxtROAddress.Text = "." Then OWNtxtROAddress.Text = ""
        If OWNtxtROCity.Text = "." Then OWNtxtROCity.Text = ""
        If OWNtxtROName.Text = "." Then OWNtxtROName.Text = ""
        If OWNtxtROPhone.Text = "." Then OWNtxtROPhone.Text = ""
        If OWNtxtROState.Text = "." Then OWNtxtROState.Text = ""
        If OWNtxtROZip.Text = "." Then OWNtxtROZip.Text = ""
        If TOWlblDriverName.Text = "." Then TOWlblDriverName.Text = ""
        If TOWlblTruckNumber.Text = "." Then TOWlblTruckNumber.Text = ""
        If TOWtxtContactName.Text = "." Then TOWtxtContactName.Text = ""
        If TOWtxtContactPhone.Text = "." Then TOWtxtContactPhone.Text = ""
        If TOWtxtDispatchCallNumber.Text = "." Then TOWtxtDispatchCallNumber.Text = ""
        If TOWtxtDropAddress.Text = "." Then TOWtxtDropAddress.Text = ""
        If TOWtxtDropCity.Text = "." Then TOWtxtDropCity.Text = ""
        If TOWtxtDropLocation.Text = "." Then TOWtxtDropLocation.Text = ""
        If TOWtxtDropState.Text = "." Then TOWtxtDropState.Text = ""
        If TOWtxtDropZip.Text = "." Then TOWtxtDropZip.Text = ""
        If TOWtxtPickupAddress.Text = "." Then TOWtxtPickupAddress.Text = ""
        If TOWtxtPickupCity.Text = "." Then TOWtxtPickupCity.Text = ""
        If TOWtxtPickupLocation.Text = "." Then TOWtxtPickupLocation.Text = ""
        If TOWtxtPickupState.Text = "." Then TOWtxtPickupState.Text = ""
        If TOWtxtPickupZip.Text = "." Then TOWtxtPickupZip.Text = ""
        If TOWtxtTaxRate.Text = "." Then TOWtxtTaxRate.Text = ""
        If BILtxtBillingName.Text = "." Then BILtxtBillingName.Text = ""
        If BILtxtPONumber.Text = "." Then BILtxtPONumber.Text = ""
        If IMPlblCompanyName.Text = "." Then IMPlblCompanyName.Text = ""
        If MSCtxtComments.Text = "." Then MSCtxtComments.Text = ""
        NoEvents = WasNoEvents

    End Sub
    ''' <summary>
    ''' Does nothing unless the comments hold more than 250 characters. Otherwise it writes the full
    ''' text to a file in the transport's folder, fills the linked-file labels, saves the
    ''' linked-files data, and on success replaces the comments with a short notice.
    ''' </summary>
    Private Sub SaveComments()
        If MSCtxtComments.TextLength > 250 Then
            ' Reads TOW_START from row 0, so at least one transport row must be loaded. The same
            ' activity number is passed to every TAFiles call below, which keeps the checked,
            ' written and recorded paths in the same folder.
            Dim ActivityNumber As String = TAFilesAutoNumberGen(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TOW_START)
            CheckInvoiceDir("TRANSPORT", TRNSQLCriteria, ActivityNumber)
            Try
                ' Any pending edit on the linked-files row is committed before a new row is added.
                ' If either call fails, the error is logged and shown, but the file is still
                ' written and the update is still tried.
                BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").EndCurrentEdit()
                BindingContext(DS_Linked_Files1, "tbl_LINKED_FILES").AddNew()
            Catch ex As Exception
                AppendSB(Name.ToString & ": SaveComments")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            If IO.File.Exists(TAFiles(True, "TRANSPORT", "", True, ActivityNumber) & TRNSQLCriteria & "\Comments.txt") Then
                ' Comments.txt already exists, so the new file gets a day-of-month, hour, minute
                ' and second prefix. For example, the 14th at 09:32:05 gives
                ' 14093205_Comments.txt. The stamp holds no month or year, so a name already in
                ' use gets a number added, such as 14093205_2_Comments.txt.
                Dim sb As New Text.StringBuilder : Dim dt As DateTime = Now : sb.Insert(0, Format(dt, "dd")) : sb.Append(Format(dt, "HH")) : sb.Append(Format(dt, "mm")) : sb.Append(Format(dt, "ss"))
                ' Stamp holds the bare time stamp, and each retry rebuilds the name from it. A
                ' third clash therefore gives 14093205_3 and not 14093205_2_3.
                Dim Stamp As String = sb.ToString : Dim CopyNumber As Integer = 1
                Do While IO.File.Exists(TAFiles(True, "TRANSPORT", "", True, ActivityNumber) & TRNSQLCriteria & "\" & sb.ToString & "_Comments.txt")
                    CopyNumber += 1 : sb.Length = 0 : sb.Append(Stamp & "_" & CopyNumber.ToString)
                Loop
                ' Passing False overwrites any existing file, but the loop above has already
                ' picked a name that is not in use.
                Using sw As New IO.StreamWriter(TAFiles(True, "TRANSPORT", "", True, ActivityNumber) & TRNSQLCriteria & "\" & sb.ToString & "_Comments.txt", False)
                    sw.Write(MSCtxtComments.Text.ToString)
                End Using
                MSClblLinkedFileNameData.Text = sb.ToString & "_Comments.txt"
            Else
                Using sw As New IO.StreamWriter(TAFiles(True, "TRANSPORT", "", True, ActivityNumber) & TRNSQLCriteria & "\Comments.txt", False)
                    sw.Write(MSCtxtComments.Text.ToString)
                End Using
                MSClblLinkedFileNameData.Text = "Comments.txt"
            End If

            ' The file's folder, invoice number and type are placed beside the file name so that
            ' UpdateLinkedFilesDataSet can save them together.
            MSClblLinkedFileLocationData.Text = TAFiles(False, "TRANSPORT", "", True, ActivityNumber) & TRNSQLCriteria & "\"
            MSClblLinkedFileInvoiceNumberData.Text = TRNSQLCriteria
            MSClblLinkedFileTypeData.Text = "TRANSPORT"
            Try
                ' Sets up the lock-retry state. DBLocked keeps the loop running, and
                ' DBLockedProceed ends as True only if the update succeeded or the user kept
                ' choosing to wait.
                DBLockedRetry = 0 : DBLockedProceed = True : DBLocked = True : DBLockedFail = False
                ' Repeats until the update succeeds, the user declines to wait, or an error occurs
                ' that DBException does not report as a lock.
                While DBLocked = True
                    Try
                        UpdateLinkedFilesDataSet()
                        If DBLockedRetry > 0 Then AppendSB("Lock Resolved, Access Success")
                        DBLocked = False
                    Catch ex As Exception
                        If DBException(ex.Message.ToString) = True Then 'locked
                            ' Each lock logs "Retry n of 5" and adds one to the counter. When a
                            ' lock occurs with the counter at 5 (that is, after five retries), the
                            ' user is asked. Yes resets the counter to 0, so another five retries
                            ' are allowed before the next question. No ends the loop as a failure.
                            If DBLockedRetry >= 5 Then
                                AppendSB("Continue to Wait?")
                                ProcessingPause = True
                                If MsgBox("Database is still locked, do you wish to wait?", MsgBoxStyle.YesNo, "TowAdmin Database Locked") = MsgBoxResult.No Then
                                    AppendSB("No")
                                    DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                                Else
                                    AppendSB("Yes")
                                End If
                                DBLockedRetry = 0
                                ProcessingPause = False
                            End If
                            If DBLockedProceed = True Then
                                AppendSB("Database is Locked, Retry " & DBLockedRetry + 1 & " of 5 in One Moment...")
                                DBLockedRetry += 1
                                ' Spins until DBLockedPause is False and then sets it to True
                                ' again, so the next retry waits for the flag to clear again.
                                While DBLockedPause = True : End While : DBLockedPause = True
                            End If
                        Else 'failed
                            AppendSB(Name.ToString & ": Save Comments (2)")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            DBLockedProceed = False : DBLocked = False : DBLockedFail = True
                        End If
                    End Try
                End While
                ' After the loop, the shared lock flags are put back to their starting values for
                ' the next caller. Only DBLockedProceed and DBLockedFail keep the result.
                DBLocked = True : DBLockedPause = True : DBLockedRetry = 0
            Catch ex As Exception
                AppendSB(Name.ToString & ": SaveComments (3)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False
            End Try
            ' On success the long text is kept only in the file and the field gets a short notice.
            ' On failure the full text stays in the field and the user is told the save may not
            ' have happened.
            If DBLockedProceed = True Then
                MSCtxtComments.Clear() : MSCtxtComments.Text = "Text too long, see attached Linked Files"
            Else
                'failed to update
                ProcessingPause = True
                MsgBox("A Database Lock was Encountered While Updating the Database, Database Updates may NOT have been Saved.", MsgBoxStyle.OkOnly, "Update Database Failed")
                ProcessingPause = False : AppendSB("Load Dataset Failed")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when no transport row is loaded. Otherwise it takes rates and distances from
    ''' transport row 0 and totals from the calc query, works out the tax part, gets the lien total
    ''' from AmountOfLien, shows lien minus tax in TRNlblLienAmount, and returns BalanceDue applied
    ''' to the lien, payments and collections.
    ''' </summary>
    Friend Function CalcBalanceDue() As Double
        If BindingContext(DS_tbl_TRANSPORTS1, "tbl_TRANSPORTS").Count > 0 Then
            Dim baseRate As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).BASE_RATE
            Dim totalCharge As Single
            Dim totalTax As Single
            Dim storageTaxRate As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).TAX_RATE
            Dim minimumBalanceDue As Decimal

            Dim extraMilesRate As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES_RATE
            Dim extraMiles As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).EXTRA_MILES
            Dim dropDistanceRate As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_RATE
            Dim dropDistance As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).DROP_DISTANCE
            Dim pickupDistanceRate As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_RATE
            Dim pickupDistance As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).PICKUP_DISTANCE

            Dim paymentsTotal As Single
            Dim collectionsTotal As Single = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).COLLECTIONS
            ' If the calc query returned no row, tax, charges and payments all count as zero, so
            ' the tax part and lien come only from the transport row's rates.
            If BindingContext(DS_qry_TRANSPORT_INFO_CALC1, "qry_TRANSPORT_INFO_CALC").Count > 0 Then
                totalTax = DS_qry_TRANSPORT_INFO_CALC1.qry_TRANSPORT_INFO_CALC(0).TOTAL_TAX
                totalCharge = DS_qry_TRANSPORT_INFO_CALC1.qry_TRANSPORT_INFO_CALC(0).TOTAL_CHARGE
                paymentsTotal = DS_qry_TRANSPORT_INFO_CALC1.qry_TRANSPORT_INFO_CALC(0).PAYMENTS_TOTAL
            Else
                totalTax = 0
                totalCharge = 0
                paymentsTotal = 0
            End If

            ' TAX_RATE is a percentage, so it is divided by 100. The tax part is the query's total
            ' tax plus tax on the base rate and on the three distance charges. For example, total
            ' tax 5, base 100, rate 8, 10 extra miles at 2, 5 pickup at 1 and no drop give 5 + 8 +
            ' (20 + 5) × 0.08 = 15.
            minimumBalanceDue = totalTax + baseRate * (storageTaxRate / 100)
            minimumBalanceDue += (extraMiles * extraMilesRate + pickupDistance * pickupDistanceRate + dropDistance * dropDistanceRate) * (storageTaxRate / 100)


            ' The distance charges are passed without tax as one sum, and 0 is passed in the
            ' fourth argument. The result is converted to Single to match the other amounts.
            Dim lienTotal As Single = CSng(AmountOfLien(totalCharge, minimumBalanceDue, baseRate, 0, extraMilesRate * extraMiles + pickupDistanceRate * pickupDistance + dropDistanceRate * dropDistance, storageTaxRate))

            ' Sets the label on every call, so calculating the balance also updates what the form
            ' shows.
            TRNlblLienAmount.Text = CStr(lienTotal - minimumBalanceDue)
            Dim balance As Single = BalanceDue(lienTotal, paymentsTotal, collectionsTotal)

            Return balance
        Else
            Return 0.0
        End If
    End Function

    ''' <summary>
    ''' Runs only when no RC data row is loaded. It reuses a row that has the transport's call
    ''' number and points it at this invoice, or else adds a placeholder row. It then saves and
    ''' reloads by TRNSQLCriteria. Requires transport row 0.
    ''' </summary>
    Private Sub VerifyRCData()
        If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then
            'check for an existing record with the call number
            If DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER.ToString <> "." And DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER.ToString <> "NONE" Then
                ' Apostrophes are doubled so that a call number containing one stays inside the
                ' quoted SQL literal. The same is done for every filter built below.
                Load_tbl_RC_DATA(" WHERE RC_DATA_DSP_CALL = '" & Replace(DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER.ToString, "'", "''") & "'")
                If BindingContext(DS_tbl_RC_DATA1, "tbl_RC_DATA").Count = 0 Then
                    ' The new row is filled with "." placeholders, the 1/1/1901 date, False flags
                    ' and 0.0, and carries only the call number and invoice number as real values.
                    DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", ".", ".", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER, False, ".", ".", ".", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER, ".", CDate("1/1/1901"), False, ".", ".", 0.0)
                Else
                    DS_tbl_RC_DATA1.tbl_RC_DATA(0).RC_DATA_STD_INVOICE = DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER
                End If
            Else
                DS_tbl_RC_DATA1.tbl_RC_DATA.Addtbl_RC_DATARow(".", ".", ".", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).CALL_NUMBER, False, ".", ".", ".", DS_tbl_TRANSPORTS1.tbl_TRANSPORTS(0).INVOICE_NUMBER, ".", CDate("1/1/1901"), False, ".", ".", 0.0)
            End If
            Save_tbl_RC_DATA()
            ' Reloading by invoice makes the dataset hold the row that was just saved, whether it
            ' was reused or newly added, as stored in the database.
            Load_tbl_RC_DATA(" WHERE RC_DATA_STD_INVOICE = '" & Replace(TRNSQLCriteria, "'", "''") & "'")
        End If
    End Sub
    ''' <summary>
    ''' Loads the notes for one invoice and type into the notes dataset and returns them as text.
    ''' Each note becomes "date - alias" on one line and its comments on the next, each line ending
    ''' with CRLF. Returns "" when no notes match.
    ''' </summary>
    Private Function ParseNotes(parInvoiceNumber As String, parType As String) As String
        Load_tbl_NOTES(" WHERE (NOTES_INVOICE = '" & Replace(parInvoiceNumber, "'", "''") & "') AND (NOTES_TYPE = '" & Replace(parType, "'", "''") & "')")
        If BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count > 0 Then
            Dim sb As New StringBuilder
            sb.Insert(0, "")
            For Indexer As Integer = 0 To BindingContext(DS_tbl_NOTES1, "tbl_NOTES").Count - 1
                sb.Append(DS_tbl_NOTES1.tbl_NOTES(Indexer).NOTES_DATE.ToString)
                sb.Append(" - ")
                ' The marker "Alias_Not_Set" is left out, so such a note's heading line ends with
                ' "date - " and nothing after it.
                If DS_tbl_NOTES1.tbl_NOTES(Indexer).NOTES_ALIAS.ToString <> "Alias_Not_Set" Then sb.Append(DS_tbl_NOTES1.tbl_NOTES(Indexer).NOTES_ALIAS.ToString)
                sb.Append(vbCrLf)
                sb.Append(DS_tbl_NOTES1.tbl_NOTES(Indexer).NOTES_COMMENTS.ToString)
                sb.Append(vbCrLf)
            Next
            Return sb.ToString
        Else
            Return ""
        End If
    End Function


#End Region

End Class
