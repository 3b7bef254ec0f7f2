Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the California lien status of the invoice in CAlblCurrentStatus, from its tbl_LIEN_CA
    ''' row and the impound's salvage value and auction date. An invoice with no row is offered a new
    ''' one, as IN_LoadLienStatus does; declining sets DBLockedFail so the form closes.
    ''' </summary>
    Private Sub CA_LoadLienStatus()
        Try
            ' An empty tbl_LIEN_CA leads to the prompt. ProcessingPause is raised only while the
            ' box is open and is lowered before the answer is checked.
            If DS_Lien_CA1.tbl_LIEN_CA.Count = 0 Then
                ProcessingPause = True
                Dim intResponse As Integer = MsgBox("No California lien history could be found for this invoice. Do you wish to start one?", MsgBoxStyle.YesNo, "Missing CA Lien History")
                ProcessingPause = False
                ' Any answer other than Yes sets DBLockedFail and returns without touching the
                ' status label.
                If intResponse <> vbYes Then
                    DBLockedFail = True
                    Exit Sub
                End If
                AppendSB("Creating Lien Record for invoice #" & IMPSQLCriteria)
                AddNew()
                ' If the table is still empty after AddNew, the method returns quietly and leaves
                ' the label as it was.
                If DS_Lien_CA1.tbl_LIEN_CA.Count = 0 Then Exit Sub
            End If

            Dim Row As DS_Lien_CA.tbl_LIEN_CARow = DS_Lien_CA1.tbl_LIEN_CA(0)
            ' Row 0 is read without a count check, so an empty tbl_IMPOUNDS raises here and lands
            ' in the Catch.
            Dim Impound As DataRow = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0)
            ' 1/1/1901 is the screen's "no auction date" value, and a null SALVAGE_VALUE becomes
            ' 0.
            Dim AuctionDate As Date = #1/1/1901#
            If Not IsDBNull(Impound("AUCTION_DATE")) Then AuctionDate = Impound("AUCTION_DATE")
            Dim SalvageValue As Double = 0
            If Not IsDBNull(Impound("SALVAGE_VALUE")) Then SalvageValue = CDbl(Impound("SALVAGE_VALUE"))

            ' The arguments are positional, so their order must match CA_LienStatus's parameter
            ' list exactly.
            Dim LienStatus As Integer = CA_LienStatus(SalvageValue, IMPSQLCriteria, Row.CA_INF1126_PRINT, Row.CA_INF1126_RETURN, Row.CA_STOP,
                Row.CA_LSU_CONTACTED, Row.CA_STOP_CLEARED, Row.CA_DMV_RECORD, Row.CA_REG6xx_PRINT, Row.CA_LIEN_SALE_APPROVED, Row.CA_LSA_DATE,
                Row.CA_ADVERTISE_DATE, Row.CA_OPPOSITION, Row.CA_OPPOSITION_DATE, Row.CA_COURT_ACTION_FILED, Row.CA_COURT_FILE_DATE,
                Row.CA_OPPOSITION_CLEARED, Row.CA_OPP_CLEAR_DATE, Row.CA_OPP_CLEAR_RELEASE, Row.CA_OPP_CLEAR_COURT, Row.CA_OPP_CLEAR_CVC22851,
                Row.CA_OPP_REQUEST_LS, Row.CA_OPP_REQUEST_LS_DATE, AuctionDate)

            ' The second argument is 3, as in every IN_LienStatusText call.
            CAlblCurrentStatus.Text = CA_LienStatusText(LienStatus, 3, AuctionDate, Row.CA_REG6xx_PRINT, Row.CA_DMV_RECORD, Row.CA_OPP_CLEAR_DATE)
        Catch ex As Exception
            ' Both pause flags end False afterwards, whatever they held before.
            AppendSB(Me.Name & ": CA LoadLienStatus")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub
End Class
