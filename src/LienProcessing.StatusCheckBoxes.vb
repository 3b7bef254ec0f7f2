' Saves lien and impound data and handles this form's status check boxes, radio buttons, date
' calendar and menu items. Each CA check box or radio button writes "True" or "False", plus either
' today's date or 1/1/1901, into hidden data labels bound to tbl_LIEN_CA. The IN check boxes write
' straight to the first row of the typed IN table. Both kinds then call SaveAndRefresh.
' UpdateDataSet copies the CA labels' text into the CA row, then sends pending CA and impound
' changes through their adapters on the one shared OleDb connection. The handlers share the
' SubFormLoading and NoEvents flags, and some of them set other check boxes, which chains into
' those boxes' handlers.
Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

    Public Sub UpdateDataSet()

        ' Only the CA branch saves a lien table; for FL, IN, TX and WA nothing is written here and
        ' only the impound save below runs.
        Select Case TowAdminWA.StateName
            Case "CA"
                Dim DSChangesX1 As New DS_Lien_CA

                ' The code sets the hidden data labels; Mono's bindings of hidden controls write
                ' nothing back, so the labels' values (all read first: a column set refreshes every
                ' label) go into their columns here.
                Dim LabelValues As New Dictionary(Of String, String)
                ' Labels with empty text are skipped, so an empty label leaves its column's
                ' current value. Only each control's first binding names the column, and if two
                ' labels bind the same column the later one in Controls order wins.
                For Each c As Control In CAgbx1.Controls
                    If c.DataBindings.Count > 0 And c.Text <> "" Then LabelValues(c.DataBindings(0).BindingMemberInfo.BindingField) = c.Text
                Next
                For Each v As KeyValuePair(Of String, String) In LabelValues
                    ' With no CA row loaded the values are dropped; otherwise every value goes
                    ' into row 0.
                    If DS_Lien_CA1.tbl_LIEN_CA.Count > 0 Then DS_Lien_CA1.tbl_LIEN_CA(0)(v.Key) = v.Value
                Next
                ' Commits any edit still pending on the bound current row so that GetChanges below
                ' sees it.
                Me.BindingContext(DS_Lien_CA1, "tbl_Lien_CA").EndCurrentEdit()
                ' GetChanges returns Nothing when no row was added, changed or deleted, so the
                ' empty set made above is replaced and the save is skipped.
                DSChangesX1 = CType(DS_Lien_CA1.GetChanges(), DS_Lien_CA)

                If DSChangesX1 IsNot Nothing Then
                    Try
                        OleDbConnection1.Open()
                        ' The adapter writes only the extracted changes. Merge then folds values
                        ' the update set on that copy back into the bound set, and AcceptChanges
                        ' marks every row unchanged so the next call does not send the same edits
                        ' again.
                        DA_Lien_CA.Update(DSChangesX1)
                        DS_Lien_CA1.Merge(DSChangesX1)
                        DS_Lien_CA1.AcceptChanges()
                    Catch ex As Exception
                        ' The failure is logged with the form name, message and stack through
                        ' AppendSB and LogGSB, then rethrown, so a failed CA save also stops the
                        ' impound save below; Finally still closes the connection.
                        AppendSB(Me.Name.ToString & ": " & "UpdateDataset")
                        AppendSB("Message: " & ex.Message)
                        AppendSB("Stack: " & ex.StackTrace)
                        LogGSB()
                        Throw ex
                    Finally
                        OleDbConnection1.Close()
                    End Try
                End If
            Case "FL"
            Case "IN"
            Case "TX"
            Case "WA"
        End Select

        Dim DSChangesX2 As New DS_IMP_Information

        ' The impound save runs for every state, after the lien save, with the same commit,
        ' extract, update, merge and accept sequence and the same logging on failure.
        Me.BindingContext(DS_IMP_Information1, "tbl_IMPOUNDS").EndCurrentEdit()
        DSChangesX2 = CType(DS_IMP_Information1.GetChanges(), DS_IMP_Information)

        If DSChangesX2 IsNot Nothing Then
            Try
                OleDbConnection1.Open()
                DA_tbl_Impounds.Update(DSChangesX2)
                DS_IMP_Information1.Merge(DSChangesX2)
                DS_IMP_Information1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": " & "UpdateDataset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            Finally
                OleDbConnection1.Close()
            End Try
        End If

    End Sub
    Private Sub LIENcalDateChooser_DateSelected(sender As Object, e As DateRangeEventArgs) Handles LIENcalDateChooser.DateSelected
        Dim I As Date
        I = LIENcalDateChooser.SelectionStart
        ' Any time part of the selection is dropped, so the stored value is the chosen day at
        ' midnight.
        I = I.Date
        LIEN_DateSelected = CDate(I.ToString)

        ' The calendar is hidden before SelectCalendarDate runs with the new LIEN_DateSelected.
        LIENcalDateChooser.Visible = False
        SelectCalendarDate()

    End Sub

    Private Sub CAchkNoDMV_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkNoDMV.CheckedChanged
        ' While SubFormLoading or NoEvents is set, every handler here returns before writing, so
        ' check changes made by code during those spans are neither copied to labels nor saved.
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkNoDMV.Checked = True Then
            CAlblData_NoDMVRecord.Text = "True"
            ' The code treats 1/1/1901 as an unset date: the return date becomes today only if it
            ' still shows that value, with or without the midnight time text, so an existing date
            ' is kept.
            If CAlblData_INF1126Return.Text = "1/1/1901 12:00:00 AM" Or CAlblData_INF1126Return.Text = "1/1/1901" Then
                CAlblData_INF1126Return.Text = FormatDateTime(Now, DateFormat.ShortDate)
            End If
        Else
            CAlblData_NoDMVRecord.Text = "False"
            ' Unchecking restores a fixed size and position for the REG print caption and its date
            ' label.
            CAlblREG6xxPrint.Size = New Size(132, 23)
            CAlblREG6xxPrint_Date.Location = New Point(192, 24)
            CAlblREG6xxPrint_Date.Size = New Size(368, 23)
        End If
        SaveAndRefresh()
    End Sub
    Private Sub CAchkStop_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkStop.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkStop.Checked = True Then
            CAlblData_DMVStop.Text = "True"
            ' Unlike the no-record box, checking Stop always overwrites the return date with
            ' today.
            CAlblData_INF1126Return.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_DMVStop.Text = "False"
        End If
        SaveAndRefresh()
    End Sub

    Private Sub CAchkLSUContacted_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkLSUContacted.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkLSUContacted.Checked = True Then
            CAlblData_LSUContacted.Text = "True"
            ' Setting Stop raises its CheckedChanged only if it was unchecked; that handler then
            ' sets the stop flag, stamps the return date and saves, so SaveAndRefresh runs twice
            ' for one click.
            CAchkStop.Checked = True
        Else
            CAlblData_LSUContacted.Text = "False"
        End If
        SaveAndRefresh()

    End Sub

    Private Sub CAchkOpposition_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkOpposition.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkOpposition.Checked = True Then
            ' The REG print date is reset only when the caption reads "REG 280 Print Date:".
            If CAlblREG6xxPrint.Text = "REG 280 Print Date:" Then
                ' Assigning the Date literal to Text uses VB's date-to-string conversion; with a
                ' zero time part only the date is written, in the current culture's short date
                ' form, the form the no-record check compares against.
                CAlblData_REG6xxPrint.Text = #1/1/1901#
            End If
            CAlblData_Opposition.Text = "True"
            CAlblData_OppositionDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
            LIENlblData_AuctionDate.Text = #1/1/1901#
            CAlblData_AdvertiseDate.Text = #1/1/1901#
            ' Unchecking approval runs its handler if it was checked, which clears the approval
            ' flag and date and saves before this handler saves.
            CAchkLienSaleApproved.Checked = False
        Else
            CAlblData_Opposition.Text = "False"
            CAlblData_OppositionDate.Text = #1/1/1901#
        End If
        SaveAndRefresh()

    End Sub

    Private Sub CAchkCourtAction_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkCourtAction.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkCourtAction.Checked = True Then
            CAlblData_CourtActionFiled.Text = "True"
            CAlblData_CourtFileDate.Text = FormatDateTime(Now, DateFormat.ShortDate)

        Else
            CAlblData_CourtActionFiled.Text = "False"
            CAlblData_CourtFileDate.Text = #1/1/1901#
        End If
        SaveAndRefresh()

    End Sub

    Private Sub CAchkOppositionCleared_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkOppositionCleared.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkOppositionCleared.Checked = True Then
            CAlblData_OppositionCleared.Text = "True"
            CAlblData_OppClearDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_OppositionCleared.Text = "False"
            CAlblData_OppClearDate.Text = #1/1/1901#
        End If
        SaveAndRefresh()

    End Sub

    Private Sub CAchkRequestLienSale_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkRequestLienSale.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkRequestLienSale.Checked = True Then
            CAlblData_RequestLS.Text = "True"
            CAlblData_RequestLSDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_RequestLS.Text = "False"
            CAlblData_RequestLSDate.Text = #1/1/1901#
        End If
        SaveAndRefresh()
    End Sub

    Private Sub CAchkLienSaleApproved_CheckedChanged(sender As Object, e As EventArgs) Handles CAchkLienSaleApproved.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If CAchkLienSaleApproved.Checked = True Then
            CAlblData_LienSaleApproved.Text = "True"
            CAlblData_LienSaleApprovedDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_LienSaleApproved.Text = "False"
            CAlblData_LienSaleApprovedDate.Text = #1/1/1901#
        End If
        SaveAndRefresh()
    End Sub

    Private Sub CAradOC_Court_CheckedChanged(sender As Object, e As EventArgs) Handles CAradOC_Court.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        ' While SubFormLoading is True, CheckedChanged events raised on the other radio buttons
        ' before this handler ends return at their first guard, so only this button's values are
        ' written. GlobalBool is False for the same span and restored afterwards.
        SubFormLoading = True : GlobalBool = False

        If CAradOC_Court.Checked = True Then
            CAlblData_OppClearCourt.Text = "True"
            CAlblData_OppositionCleared.Text = "True"
            CAlblData_OppClearDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            ' Unchecking clears only this reason flag; the cleared flag and its date keep the
            ' values set by whichever button is now checked.
            CAlblData_OppClearCourt.Text = "False"
        End If
        SaveAndRefresh()
        SubFormLoading = False : GlobalBool = True
    End Sub

    Private Sub CAradOC_CVC22851_CheckedChanged(sender As Object, e As EventArgs) Handles CAradOC_CVC22851.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        SubFormLoading = True : GlobalBool = False

        ' Same pattern as the court button, with the CVC 22851 reason flag.
        If CAradOC_CVC22851.Checked = True Then
            CAlblData_OppClearCVC2285.Text = "True"
            CAlblData_OppositionCleared.Text = "True"
            CAlblData_OppClearDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_OppClearCVC2285.Text = "False"
        End If
        SaveAndRefresh()
        SubFormLoading = False : GlobalBool = True
    End Sub

    Private Sub CAradOC_Release_CheckedChanged(sender As Object, e As EventArgs) Handles CAradOC_Release.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        SubFormLoading = True : GlobalBool = False

        ' Same pattern as the court button, with the release reason flag.
        If CAradOC_Release.Checked = True Then
            CAlblData_OppClearRelease.Text = "True"
            CAlblData_OppositionCleared.Text = "True"
            CAlblData_OppClearDate.Text = FormatDateTime(Now, DateFormat.ShortDate)
        Else
            CAlblData_OppClearRelease.Text = "False"
        End If
        SaveAndRefresh()
        SubFormLoading = False : GlobalBool = True
    End Sub

    Private Sub CAradOC_Clear_CheckedChanged(sender As Object, e As EventArgs) Handles CAradOC_Clear.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        SubFormLoading = True : GlobalBool = False

        ' Checking Clear resets all three reasons, the cleared flag and the date to the unset
        ' 1/1/1901 value; when Clear becomes unchecked nothing is written or saved.
        If CAradOC_Clear.Checked = True Then
            CAlblData_OppositionCleared.Text = "False"
            CAlblData_OppClearRelease.Text = "False"
            CAlblData_OppClearCVC2285.Text = "False"
            CAlblData_OppClearCourt.Text = "False"
            CAlblData_OppClearDate.Text = #1/1/1901#
            SaveAndRefresh()
        End If
        SubFormLoading = False : GlobalBool = True
    End Sub

    Private Sub INchkNoINRecord_CheckedChanged(sender As Object, e As EventArgs) Handles INchkNoINRecord.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If INchkNoINRecord.Checked = True Then
            ' The IN check boxes write the typed column of row 0 directly instead of a hidden
            ' label; the table must hold at least one row, or the indexer throws.
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_IN_RECORD = True
        Else
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_IN_RECORD = False
        End If
        SaveAndRefresh()

    End Sub

    Private Sub INchkNoOtherRecord_CheckedChanged(sender As Object, e As EventArgs) Handles INchkNoOtherRecord.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If INchkNoOtherRecord.Checked = True Then
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_OTHER_RECORD = True
        Else
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_OTHER_RECORD = False
        End If
        SaveAndRefresh()

    End Sub

    Private Sub INchkPoliceCheck_CheckedChanged(sender As Object, e As EventArgs) Handles INchkPoliceCheck.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If INchkPoliceCheck.Checked = True Then
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK = True
        Else
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK = False
        End If
        SaveAndRefresh()

    End Sub

    Private Sub INchkPublishersAffidavit_CheckedChanged(sender As Object, e As EventArgs) Handles INchkPublishersAffidavit.CheckedChanged
        If SubFormLoading Then Exit Sub
        If NoEvents = True Then Exit Sub

        If INchkPublishersAffidavit.Checked = True Then
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT = True
        Else
            DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT = False
        End If
        SaveAndRefresh()

    End Sub

    Private Sub mnuClose_Click(sender As Object, e As EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub mnuCA_Click(sender As Object, e As EventArgs) Handles mnuCA.Click
        Dim LienPrintLetters As New LienFormPrinting
        ' The printing form opens modally with this form as owner; a form shown with ShowDialog is
        ' not disposed when it closes, so it is disposed here once it returns.
        LienPrintLetters.ShowDialog(Me)
        LienPrintLetters.Dispose()
    End Sub

    Private Sub mnuIN_Click(sender As Object, e As EventArgs) Handles mnuIN.Click
        ' Opens the same printing form as the CA menu item, with nothing passed to it.
        Dim LienPrintLetters As New LienFormPrinting
        LienPrintLetters.ShowDialog(Me)
        LienPrintLetters.Dispose()

    End Sub

    Private Sub mnuWA_Click(sender As Object, e As EventArgs) Handles mnuWA.Click

    End Sub

End Class
