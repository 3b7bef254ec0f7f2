' Records an audit entry when the user changes one of the owner text boxes with the RO, LO and SRO
' prefixes on the impound form. An Enter handler copies the box's current text into the shared
' SecurityOldValue1 field. The matching Leave handler reads the text again into SecurityNewValue,
' and only when the two differ does it pass a label, the new value, the old value, the table name
' and the invoice number to GlobalAdd_tbl_SECLOG. Every handler returns at once while
' SubFormLoading or NoEvents is True, so text filled in by code produces no log rows. One
' old-value field serves all the boxes, so a Leave comparison is only correct when the last stored
' snapshot came from the same box.
Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares against whatever SecurityOldValue1 last received. The previous focus-in must have
    ''' stored this box's text, or the logged old value belongs to a different box.
    ''' </summary>
    Private Sub OWNtxtROAddress_Leave(sender As Object, e As EventArgs) Handles OWNtxtROAddress.Leave

        ' Without this guard, filling the boxes while the form loads would be treated as user
        ' edits and written to the log.
        If SubFormLoading = True Then Exit Sub
        ' NoEvents lets other code set box text without audit side effects. When it is True,
        ' neither the snapshot nor the log write happens.
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtROAddress.Text

        ' Plain string equality decides whether anything is logged. In VB, Nothing and an empty
        ' string compare equal, so leaving an empty box empty logs nothing. Example: entering with
        ' "12 Oak Rd" and leaving with "12 Oak Road" logs one row, while typing and then restoring
        ' "12 Oak Rd" logs none.
        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' The arguments are, in order: user alias, timestamp text from Now.ToString in the
            ' current culture's format, field label, new value, old value, table name, and the
            ' invoice number of row 0 of tbl_IMPOUNDS. With no rows loaded, that index throws
            ' before the entry is written.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "RO_ADDRESS", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If

    End Sub

    ''' <summary>
    ''' The snapshot is taken on focus-in, before any typing, so the Leave handler below has the
    ''' pre-edit text to compare against.
    ''' </summary>
    Private Sub OWNtxtROCity_Enter(sender As Object, e As EventArgs) Handles OWNtxtROCity.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        ' Overwrites the single shared snapshot. Focusing any other audited box replaces it, so no
        ' state carries over between boxes.
        SecurityOldValue1 = OWNtxtROCity.Text
    End Sub

    ''' <summary>
    ''' Same compare-then-log steps as the RO address handler, logged under the RO_CITY label.
    ''' </summary>
    Private Sub OWNtxtROCity_Leave(sender As Object, e As EventArgs) Handles OWNtxtROCity.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtROCity.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' The entry is keyed by the first table row only, whatever number of rows the dataset
            ' holds.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "RO_CITY", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    ''' <summary>
    ''' Snapshot for the RO state box. It must fire before the Leave below for that comparison to
    ''' mean anything.
    ''' </summary>
    Private Sub OWNtxtROState_Enter(sender As Object, e As EventArgs) Handles OWNtxtROState.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtROState.Text
    End Sub

    Private Sub OWNtxtROState_Leave(sender As Object, e As EventArgs) Handles OWNtxtROState.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtROState.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' The literal label is the only part of the log row that identifies which box changed,
            ' so renaming a label changes how existing and new entries line up.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "RO_STATE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    ''' <summary>
    ''' Zip values are handled as raw text. "02134" and "2134" differ, so that change is logged.
    ''' </summary>
    Private Sub OWNtxtROZip_Enter(sender As Object, e As EventArgs) Handles OWNtxtROZip.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtROZip.Text
    End Sub

    Private Sub OWNtxtROZip_Leave(sender As Object, e As EventArgs) Handles OWNtxtROZip.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtROZip.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logged under RO_ZIP, with the new value before the old one, as in every call in this
            ' class.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "RO_ZIP", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    ''' <summary>
    ''' The LO boxes use the same snapshot-and-compare pairing, with labels starting LO_.
    ''' </summary>
    Private Sub OWNtxtLOName_Enter(sender As Object, e As EventArgs) Handles OWNtxtLOName.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtLOName.Text
    End Sub

    Private Sub OWNtxtLOName_Leave(sender As Object, e As EventArgs) Handles OWNtxtLOName.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtLOName.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' A change of the LO name box writes one row labelled LO_NAME. Tabbing through without
            ' edits writes nothing, because the texts match.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LO_NAME", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    Private Sub OWNtxtLOAddress_Enter(sender As Object, e As EventArgs) Handles OWNtxtLOAddress.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtLOAddress.Text
    End Sub

    Private Sub OWNtxtLOAddress_Leave(sender As Object, e As EventArgs) Handles OWNtxtLOAddress.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtLOAddress.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Because of the guards above, a change made by code while NoEvents is True and then
            ' left untouched is never recorded.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LO_ADDRESS", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub


    Private Sub OWNtxtLOCity_Enter(sender As Object, e As EventArgs) Handles OWNtxtLOCity.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtLOCity.Text
    End Sub

    Private Sub OWNtxtLOCity_Leave(sender As Object, e As EventArgs) Handles OWNtxtLOCity.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtLOCity.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logged under LO_CITY, tied to the first impound row's invoice number.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LO_CITY", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    Private Sub OWNtxtLOState_Enter(sender As Object, e As EventArgs) Handles OWNtxtLOState.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtLOState.Text
    End Sub

    Private Sub OWNtxtLOState_Leave(sender As Object, e As EventArgs) Handles OWNtxtLOState.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtLOState.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logged under LO_STATE. Any difference, including a change only in letter case under
            ' binary comparison, counts as a change.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LO_STATE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub


    ''' <summary>
    ''' Snapshot for the LO zip box, taken before editing so the Leave handler has the original
    ''' text.
    ''' </summary>
    Private Sub OWNtxtLOZip_Enter(sender As Object, e As EventArgs) Handles OWNtxtLOZip.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtLOZip.Text
    End Sub

    Private Sub OWNtxtLOZip_Leave(sender As Object, e As EventArgs) Handles OWNtxtLOZip.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtLOZip.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Last LO handler, logging LO_ZIP when the text differs from the snapshot.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "LO_ZIP", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub


    ''' <summary>
    ''' The SRO boxes repeat the pattern, but their labels start with SO_ rather than SRO_, so
    ''' queries of the log for these boxes must use the SO_ names.
    ''' </summary>
    Private Sub OWNtxtSROName_Enter(sender As Object, e As EventArgs) Handles OWNtxtSROName.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtSROName.Text
    End Sub

    Private Sub OWNtxtSROName_Leave(sender As Object, e As EventArgs) Handles OWNtxtSROName.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtSROName.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logs SO_NAME with new and old values in the same argument order as the RO and LO
            ' handlers.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SO_NAME", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    Private Sub OWNtxtSROAddress_Enter(sender As Object, e As EventArgs) Handles OWNtxtSROAddress.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtSROAddress.Text
    End Sub

    Private Sub OWNtxtSROAddress_Leave(sender As Object, e As EventArgs) Handles OWNtxtSROAddress.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtSROAddress.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Records SO_ADDRESS only when the text differs from the snapshot stored on focus-in.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SO_ADDRESS", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    Private Sub OWNtxtSROCity_Enter(sender As Object, e As EventArgs) Handles OWNtxtSROCity.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtSROCity.Text
    End Sub

    Private Sub OWNtxtSROCity_Leave(sender As Object, e As EventArgs) Handles OWNtxtSROCity.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtSROCity.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logs SO_CITY against the invoice number of the first impound row.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SO_CITY", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    Private Sub OWNtxtSROState_Enter(sender As Object, e As EventArgs) Handles OWNtxtSROState.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtSROState.Text
    End Sub

    Private Sub OWNtxtSROState_Leave(sender As Object, e As EventArgs) Handles OWNtxtSROState.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtSROState.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logs SO_STATE. Like every handler here, it writes at most one row per focus-out.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SO_STATE", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

    ''' <summary>
    ''' Snapshot for the final audited box, the SRO zip.
    ''' </summary>
    Private Sub OWNtxtSROZip_Enter(sender As Object, e As EventArgs) Handles OWNtxtSROZip.Enter

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub
        SecurityOldValue1 = OWNtxtSROZip.Text
    End Sub

    Private Sub OWNtxtSROZip_Leave(sender As Object, e As EventArgs) Handles OWNtxtSROZip.Leave

        If SubFormLoading = True Then Exit Sub
        If NoEvents = True Then Exit Sub

        SecurityNewValue = OWNtxtSROZip.Text

        If SecurityOldValue1 = SecurityNewValue Then 'exit if no change
            Exit Sub
        Else
            ' Logs SO_ZIP. After this, SecurityOldValue1 keeps the stale zip snapshot until the
            ' next Enter replaces it.
            GlobalAdd_tbl_SECLOG(Security_Alias, Now.ToString, "SO_ZIP", SecurityNewValue, SecurityOldValue1, "tbl_IMPOUNDS", DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).INVOICE_NUMBER)
        End If
    End Sub

End Class
