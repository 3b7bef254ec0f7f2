' Works out which step of the lien workflow an impound has reached and sets up the IN controls on
' the LienProcessing form to match. IN_LoadLienStatus reads the first impound row and the first
' lien row and asks IN_LienStatus for a numeric stage code. A Select Case then maps each code to
' fixed panel visibilities, Save and Clear buttons, date label texts and colored Action labels,
' and IN_LienStatusText supplies the status line. A code of 0 opens a prompt that can create the
' lien record through AddNew and then run this same method again, and code 215 jumps to a shared
' block placed after the Select. Dates on or before 1/1/1901 are treated as not set, and errors
' inside the Try are logged through AppendSB and LogGSB and shown in a message box.
Imports System.Data.SqlClient
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and reads all its input from form state: IMPSQLCriteria for the invoice,
    ''' row 0 of the impound and lien tables, and StateName on the create path. It returns nothing.
    ''' Its effects are the states of the IN controls plus SplashProgress, ProcessingPause and
    ''' DBLockedFail. A control that a branch does not assign keeps whatever the previous call left
    ''' in it, so reloading after the stage changes depends on each case setting everything it
    ''' shows.
    ''' </summary>
    Private Sub IN_LoadLienStatus()
        ' Holds the stage code from IN_LienStatus, or 0 when no lien row matches the invoice. The
        ' Select Case below branches on it, and every branch also passes it to IN_LienStatusText
        ' for the status line.
        Dim IN_Requirements As Integer
        ' These reads happen before the Try, so an empty impound table, or a DBNull IMPOUND_END
        ' read through the typed row, raises out of this method to the caller rather than reaching
        ' the Catch. This value only feeds IN_LienStatusText; the stage calculation reads
        ' IMPOUND_END from DS_IMP_Information1 instead.
        Dim ImpoundAgeDate As Date = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END
        Dim AuctionDate As Date
        ' Typed DataSet row properties throw on DBNull, so the column is tested by name first. A
        ' missing auction date becomes the 1/1/1901 marker, the same value the later date checks
        ' treat as not set.
        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IsNull("AUCTION_DATE") Then
            AuctionDate = #1/1/1901#
        Else
            ' This local is used only as an argument to IN_LienStatusText. Cases that display the
            ' auction date read AUCTION_DATE from the typed row again, without this null guard.
            AuctionDate = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE
        End If

        ' Everything from the lookup down to the KillLoad label runs inside this Try, including
        ' the recursive reload on the create path. Any exception there is therefore logged and
        ' shown instead of being passed to the caller.
        Try
            ' DataTable.Select only decides whether any row for this invoice exists. Quotes in
            ' IMPSQLCriteria are doubled so the filter expression stays valid: an invoice value
            ' 4471'B becomes '4471''B' inside the filter. The values passed on below are taken
            ' from row 0 of tbl_LIEN_IN, not from the matched row.
            If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'").Length > 0 Then
                ' The impound end, auction date, advertised date and junk flag come from
                ' DS_IMP_Information1. The four lien step dates, the search date and the two
                ' no-record flags come from tbl_LIEN_IN. IN_LienStatus reduces them to the single
                ' code that selects a case below.
                IN_Requirements = IN_LienStatus(DS_IMP_Information1.tbl_IMPOUNDS(0).IMPOUND_END, DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_DATE, DS_IMP_Information1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED, DS_IMP_Information1.tbl_IMPOUNDS(0).JUNK, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_IN_RECORD, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_NO_OTHER_RECORD)
            Else
                ' A missing lien row is handled exactly like a returned 0, so it falls into the
                ' Missing prompt further down.
                IN_Requirements = 0
            End If

            ' Progress is reported as soon as a code is known, whichever way it was reached. On
            ' the create path the Missing block sets 80 and the recursive call then sets 70 again.
            ' For example, Yes on the prompt goes 70, then 80, then 70 once the reload reaches
            ' this point.
            SplashProgress = 70

            ' Each numbered case sets its own look: first the four panels INpnlBMVInfoReturn,
            ' INpnlImpoundNotice, INpnlAuctionNotice and INpnlAuction, then the dates, then the
            ' Action labels. An Action label reading Action or Active on a yellow 3D background
            ' marks the step waiting on the user. Done on ForestGreen marks a finished step, and
            ' blank with no border marks a step not yet reached. Save usually appears on the
            ' waiting step and Clear on the most recently finished one.
            Select Case IN_Requirements
                ' Zero and negative codes assign no controls here. Only -2 and 0 are named. A code
                ' of 0 jumps to Missing, while -2 and every other negative value leave the form as
                ' it was and reach Exit Sub.
                Case Is <= 0
                    If IN_Requirements = -2 Then
                        'QBNotStarted
                    ElseIf IN_Requirements = 0 Then
                        'No Lien History - Also show alert
                        GoTo Missing
                    Else
                        'Already Reviewed
                    End If
                ' Earliest stage. All four step panels are hidden and the BMV request row is
                ' marked pending with its Save button. The expanded search controls are enabled,
                ' but their Save button and the impound notice Clear are kept out of view.
                Case 101 'INInitialStorage
                    INpnlBMVInfoReturn.Visible = False
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    ' Both buttons are enabled here and then hidden two assignments later, so in
                    ' this stage the user never sees them. Only the Visible setting affects what
                    ' appears on screen.
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnImpoundNotice_Clear.Enabled = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    ' No owner-information date exists yet at this stage, so a fixed message
                    ' replaces the date that later cases fill from IN_BMV_OWNER_INFO_DATE.
                    INlblBMVInfo_Date.Text = "BMV has not been contacted"
                    ' IN_LienStatusText receives the stage code, the constant 3, the impound end
                    ' date, the null-guarded auction date and two lien dates. Every case makes
                    ' this same call, so changing its arguments in one case alone would make that
                    ' stage's status line differ from the rest.
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Action"
                    INlblBMVInfo_Action.BackColor = Color.Yellow
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = True
                    INbtnBMVInfo_Clear.Visible = False
                ' Same layout as 101 except the BMV request is shown as done: its date comes from
                ' the lien row, the Action label turns green, and Clear replaces Save.
                Case 102 'INInitialStorageDone
                    INpnlBMVInfoReturn.Visible = False
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnImpoundNotice_Clear.Enabled = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    ' The date is turned into text with ToString and converted back to a Date when
                    ' passed to FormatDateTime. FormatDateTime then prints only the short date in
                    ' the current culture, so a stored value that carries a time of day shows
                    ' without the time.
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = True
                ' Assigns exactly the same controls and values as 102. The two codes differ only
                ' in how IN_LienStatus reaches them and in the text IN_LienStatusText returns for
                ' each.
                Case 103 'INInitialStorageDoneNoOtherRecord
                    INpnlBMVInfoReturn.Visible = False
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnImpoundNotice_Clear.Enabled = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = True
                ' The owner-information request has not been made. Every step panel is hidden,
                ' both no-record checkboxes are hidden, and the search date label is emptied. Of
                ' the Save and Clear buttons, only BMVInfo_Save ends up visible.
                Case 201 'IN48hrBMVInfo
                    INpnlBMVInfoReturn.Visible = False
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    ' From 201 onward the cases also set Visible on the no-record checkboxes, not
                    ' only Enabled. Cases 101 to 103 leave their visibility as the previous load
                    ' left it.
                    INchkNoINRecord.Visible = False
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    INchkNoOtherRecord.Visible = False
                    INbtnExternalSearch_Save.Enabled = True
                    ' BMVInfo_Save is hidden here and shown again lower in this case. The later
                    ' assignment is the one that takes effect, so keep that order when editing.
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = "Owner information has not been requested"
                    INlblExternalSearch_Date.Text = ""
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Action"
                    INlblBMVInfo_Action.BackColor = Color.Yellow
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = True
                    INbtnBMVInfo_Clear.Visible = False
                ' Request sent, answer pending. The return panel appears with its Save button and
                ' the request row shows its date as done. The expanded search buttons are both
                ' disabled and hidden.
                Case 202 'IN48hrBMVInfoDate
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INchkNoINRecord.Visible = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    INchkNoOtherRecord.Visible = False
                    INbtnExternalSearch_Clear.Enabled = False
                    INbtnExternalSearch_Save.Enabled = False
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = True
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    ' The return date is not known yet, so the label holds a fixed pending
                    ' message. From 203 on it is replaced with IN_BMV_RESPONSE_DATE.
                    INlblBMVInfoReturn_Date.Text = "Pending owner information"
                    INlblExternalSearch_Date.Text = ""
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = True
                    INlblBMVInfoReturn_Action.Text = "Action"
                    INlblBMVInfoReturn_Action.BackColor = Color.Yellow
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                ' Owner information has come back and owner notices are due. The impound notice
                ' panel joins the return panel, the earlier rows are locked, and the impound
                ' notice row is the one marked Action with its Save button.
                Case 203 '68hrIMPNOTICE
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    ' From this stage on, the no-record checkboxes and the search label are
                    ' disabled. They appear only when INchkNoINRecord is already ticked, so the
                    ' no-record row shows only on records where it was set. The Checked state is
                    ' whatever it was before this method ran; nothing here changes it.
                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnExternalSearch_Save.Enabled = False
                    INbtnExternalSearch_Clear.Enabled = False
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    ' This fixed message stays until 204, which prints IN_OWNER_NOTIFY_DATE
                    ' instead.
                    INlblImpoundNotice_Date.Text = "Owner Notifications have not been sent"

                    ' An IN_SEARCH_OTHER_DATE later than the 1/1/1901 marker means an expanded
                    ' search was recorded, and its date is shown. The marker itself, or anything
                    ' earlier, leaves the label blank. The same test repeats in most later cases.
                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INlblImpoundNotice_Action.Text = "Action"
                    INlblImpoundNotice_Action.BackColor = Color.Yellow
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = True
                    INbtnImpoundNotice_Clear.Visible = False
                ' All four panels are shown, but the auction steps are not required yet and their
                ' date labels say so. The auction notice Action label and its buttons are not
                ' touched in this case, so they keep their previous state. The auction date Save
                ' button is still made visible.
                Case 204 '68HrostAuction
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    ' ImpoundNotice_Clear is hidden here and set visible again lower in this case;
                    ' the later True is what the user sees.
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionNotice_Date.Text = "Auction Notice not required at this time"
                    INlblAuctionDate_Date.Text = "Auction date not required at this time"
                    INlblAuctionAd_Date.Text = "Auction date not required at this time"
                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = True
                    ' Blank text, a transparent color and no border make the auction date marker
                    ' disappear, while its Save button, set just below, stays visible.
                    INlblAuctionDate_Action.Text = ""
                    INlblAuctionDate_Action.BackColor = Color.Transparent
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionDate_Save.Visible = True
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = ""
                    INlblAuctionAd_Action.BackColor = Color.Transparent
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = False
                ' Notices are done and an auction date is now needed. The auction date row is the
                ' only one marked Action, and the auction notice and advertisement markers are
                ' blank. Of the Clear buttons, only the impound notice one ends up visible.
                Case 205 '68HrostAuctionDone
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    ' Set True here but back to False lower in this case, so in this stage the
                    ' return row ends without a Clear button.
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    ' These texts replace the not-required wording that 204 used.
                    INlblAuctionNotice_Date.Text = "Auction Notice has not been sent"
                    INlblAuctionDate_Date.Text = "Auction date not set"
                    INlblAuctionAd_Date.Text = "Auction date not set"

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = True
                    INlblAuctionNotice_Action.Text = ""
                    INlblAuctionNotice_Action.BackColor = Color.Transparent
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionNotice_Save.Visible = False
                    INbtnAuctionNotice_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Action"
                    INlblAuctionDate_Action.BackColor = Color.Yellow
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = True
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = ""
                    INlblAuctionAd_Action.BackColor = Color.Transparent
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = False
                ' The auction date is set and the auction notice is now Active. The auction date
                ' label is filled from the impound row and AuctionDate_Clear is shown. The
                ' advertisement row chooses between Save and Clear by testing its date.
                Case 206 '68HrAuctionDateNotice
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    ' INchkTowWeb is disabled from this stage on. No case in this method enables
                    ' it again, so it stays disabled until other code changes it.
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionNotice_Date.Text = "Auction Notice has not been sent"
                    ' Read straight from the typed row rather than from the null-guarded
                    ' AuctionDate local. A DBNull AUCTION_DATE here would throw and end in the
                    ' Catch below.
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    ' Active on yellow marks the auction notice as the open step, the same styling
                    ' that Action uses in earlier stages.
                    INlblAuctionNotice_Action.Text = "Active"
                    INlblAuctionNotice_Action.BackColor = Color.Yellow
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionNotice_Save.Visible = True
                    INbtnAuctionNotice_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = True
                    INlblAuctionAd_Action.Text = ""
                    INlblAuctionAd_Action.BackColor = Color.Transparent
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionAd_Save.Visible = True
                    INbtnAuctionAd_Clear.Visible = False

                    ' The advertised date must be strictly after 1/2/1901 to count, so both
                    ' 1/1/1901 and 1/2/1901 are read as not advertised. When it counts, the date
                    ' is shown and Clear replaces the Save that was made visible a few assignments
                    ' earlier.
                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED > #1/2/1901# Then
                        INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)
                        INbtnAuctionAd_Save.Visible = False
                        INbtnAuctionAd_Clear.Visible = True
                    Else
                        INlblAuctionAd_Date.Text = "Auction Notice has not been sent"
                    End If
                ' Auction notice sent, advertisement still open. Every earlier row is Done and the
                ' auction notice date comes from IN_AUCTION_NOTIFY_DATE. Both the auction notice
                ' and the auction date show Clear, and the advertisement row is Active, with the
                ' same 1/2/1901 test as 206 deciding between Save and Clear.
                Case 207 '68HrAuctionNoticeAdvertise
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblAuctionNotice_Action.Text = "Done"
                    INlblAuctionNotice_Action.BackColor = Color.ForestGreen
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionNotice_Save.Visible = False
                    INbtnAuctionNotice_Clear.Visible = True
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = True
                    INlblAuctionAd_Action.Text = "Active"
                    INlblAuctionAd_Action.BackColor = Color.Yellow
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionAd_Save.Visible = True
                    INbtnAuctionAd_Clear.Visible = False

                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED > #1/2/1901# Then
                        INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)
                        INbtnAuctionAd_Save.Visible = False
                        INbtnAuctionAd_Clear.Visible = True
                    Else
                        INlblAuctionAd_Date.Text = "Auction has not been advertised"
                    End If
                ' All steps, including the advertisement, are Done. Every date label is filled:
                ' the notice dates from the lien row, the auction and advertisement dates from the
                ' impound row. After the later assignments below take effect, AuctionAd_Clear is
                ' the only Clear left visible.
                Case 208 '68HrAuctionNoticeBeforeAuction
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)
                    ' Unlike 206 and 207, the advertisement date is printed here without the
                    ' 1/2/1901 test, so a marker value would appear as an ordinary date.
                    INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblAuctionNotice_Action.Text = "Done"
                    INlblAuctionNotice_Action.BackColor = Color.ForestGreen
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionNotice_Save.Visible = False
                    INbtnAuctionNotice_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = "Done"
                    INlblAuctionAd_Action.BackColor = Color.ForestGreen
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = True
                ' Assigns exactly the same controls and values as 208. Only the text
                ' IN_LienStatusText returns for code 209 can differ between the two.
                Case 209
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = True
                    INpnlAuctionNotice.Visible = True
                    INpnlAuction.Visible = True
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False

                    If INchkNoINRecord.Checked Then
                        INchkNoINRecord.Visible = True
                        INchkNoOtherRecord.Visible = True
                        INlblExternalSearch_Date.Visible = True
                    Else
                        INchkNoINRecord.Visible = False
                        INchkNoOtherRecord.Visible = False
                        INlblExternalSearch_Date.Visible = False
                    End If

                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_RESPONSE_DATE.ToString, DateFormat.ShortDate)
                    INlblImpoundNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblAuctionNotice_Action.Text = "Done"
                    INlblAuctionNotice_Action.BackColor = Color.ForestGreen
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionNotice_Save.Visible = False
                    INbtnAuctionNotice_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = "Done"
                    INlblAuctionAd_Action.BackColor = Color.ForestGreen
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = True
                ' Request made and the expanded search can start. Only the return panel is
                ' visible, the search Save is shown and enabled, and INchkNoOtherRecord stays
                ' disabled and hidden while INchkNoINRecord is enabled.
                Case 210 '48HrBMVInfoReturn
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = False
                    INchkNoOtherRecord.Visible = False
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnExternalSearch_Clear.Enabled = True
                    INbtnBMVInfo_Save.Visible = False
                    ' BMVInfo_Clear is set visible here and hidden again lower in this case, so
                    ' the request row ends without a Clear button.
                    INbtnBMVInfo_Clear.Visible = True
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = True
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = True
                    ' Fixed text here. Case 211 prints IN_SEARCH_OTHER_DATE in this label instead.
                    INlblExternalSearch_Date.Text = "Expanded Search Not Started"
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = "Pending owner information"
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Action"
                    INlblBMVInfoReturn_Action.BackColor = Color.Yellow
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                ' Like 210, but an expanded search date is present. INchkNoOtherRecord becomes
                ' enabled and visible, the search Clear replaces Save, and the label prints
                ' IN_SEARCH_OTHER_DATE without the 1/1/1901 test used in other cases.
                Case 211 '48HrBMVInfoReturnNoOtherRec
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = False
                    INchkNoINRecord.Enabled = True
                    INlblExternalSearch_Date.Enabled = True
                    INchkNoOtherRecord.Enabled = True
                    INchkNoOtherRecord.Visible = True
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnExternalSearch_Clear.Enabled = True
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = True
                    INbtnImpoundNotice_Clear.Visible = True
                    INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = "Pending owner information"
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Action"
                    INlblBMVInfoReturn_Action.BackColor = Color.Yellow
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = True
                    INbtnBMVInfoReturn_Clear.Visible = False
                ' No owner information was found and the auction path begins. The return and
                ' auction panels show while both notice panels stay hidden. The return and impound
                ' notice labels say no owner information was found, and the auction date row is
                ' marked Action.
                Case 212 '48HrBMVInfoReturnNoOtherRecAuction
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = True
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = True
                    INchkNoOtherRecord.Visible = True
                    ' The expanded search buttons are enabled here but hidden below, so neither
                    ' can be clicked in this stage.
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnExternalSearch_Clear.Enabled = True
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = "No owner information found."
                    INlblImpoundNotice_Date.Text = "No owner information found."
                    INlblAuctionNotice_Date.Text = "Auction Notice has not been sent"
                    INlblAuctionDate_Date.Text = "Auction date not set"
                    INlblAuctionAd_Date.Text = "Auction date not set"
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Action"
                    INlblAuctionDate_Action.BackColor = Color.Yellow
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = True
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = ""
                    INlblAuctionAd_Action.BackColor = Color.Transparent
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.None
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = False
                ' The auction date is set on the no-owner path and the advertisement is Active,
                ' decided by the same 1/2/1901 test as 206 and 207. The auction notice date is
                ' printed from IN_AUCTION_NOTIFY_DATE even though that notice panel stays hidden.
                Case 213 '48HrBMVInfoReturnNoOtherAuctionAd
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = True
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False
                    INchkNoOtherRecord.Visible = True
                    INbtnExternalSearch_Save.Enabled = True
                    INbtnExternalSearch_Clear.Enabled = True
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = "No owner information found."
                    INlblImpoundNotice_Date.Text = "No owner information found."
                    INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)
                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = True
                    INlblAuctionAd_Action.Text = "Active"
                    INlblAuctionAd_Action.BackColor = Color.Yellow
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionAd_Save.Visible = True
                    INbtnAuctionAd_Clear.Visible = False

                    If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED > #1/2/1901# Then
                        INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)
                        INbtnAuctionAd_Save.Visible = False
                        INbtnAuctionAd_Clear.Visible = True
                    Else
                        INlblAuctionAd_Date.Text = "Auction has not been advertised"
                    End If
                ' Final stage on the no-owner path. Every row is Done and every date prints
                ' without a marker test except the expanded search label. Both no-record
                ' checkboxes are shown but disabled, and after the later assignments
                ' AuctionAd_Clear is the only visible Clear.
                Case 214 '48HrBMVDoneNoOtherRecordNoAuction
                    INpnlBMVInfoReturn.Visible = True
                    INpnlImpoundNotice.Visible = False
                    INpnlAuctionNotice.Visible = False
                    INpnlAuction.Visible = True
                    INchkTowWeb.Enabled = False
                    INchkNoINRecord.Enabled = False
                    INchkNoINRecord.Visible = True
                    INlblExternalSearch_Date.Enabled = False
                    INchkNoOtherRecord.Enabled = False
                    INchkNoOtherRecord.Visible = True
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = True
                    INbtnExternalSearch_Save.Visible = False
                    INbtnExternalSearch_Clear.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
                    INlblBMVInfoReturn_Date.Text = "No owner information found."
                    INlblImpoundNotice_Date.Text = "No owner information found."
                    INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)
                    INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)

                    If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                        INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
                    Else
                        INlblExternalSearch_Date.Text = ""
                    End If

                    INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
                    INlblBMVInfo_Action.Text = "Done"
                    INlblBMVInfo_Action.BackColor = Color.ForestGreen
                    INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfo_Save.Visible = False
                    INbtnBMVInfo_Clear.Visible = False
                    INlblBMVInfoReturn_Action.Text = "Done"
                    INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
                    INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnBMVInfoReturn_Save.Visible = False
                    INbtnBMVInfoReturn_Clear.Visible = False
                    ' The impound notice marker is set to Done even though its panel is hidden in
                    ' this stage.
                    INlblImpoundNotice_Action.Text = "Done"
                    INlblImpoundNotice_Action.BackColor = Color.ForestGreen
                    INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnImpoundNotice_Save.Visible = False
                    INbtnImpoundNotice_Clear.Visible = False
                    INlblAuctionNotice_Action.Text = "Done"
                    INlblAuctionNotice_Action.BackColor = Color.ForestGreen
                    INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionNotice_Save.Visible = False
                    INbtnAuctionNotice_Clear.Visible = False
                    INlblAuctionDate_Action.Text = "Done"
                    INlblAuctionDate_Action.BackColor = Color.ForestGreen
                    INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionDate_Save.Visible = False
                    INbtnAuctionDate_Clear.Visible = False
                    INlblAuctionAd_Action.Text = "Done"
                    INlblAuctionAd_Action.BackColor = Color.ForestGreen
                    INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
                    INbtnAuctionAd_Save.Visible = False
                    INbtnAuctionAd_Clear.Visible = True
                ' The layout for this code sits outside the Select at the Routine label. The jump
                ' skips Exit Sub, and that block ends at KillLoad.
                Case 215
                    GoTo Routine
                ' Any code not listed, such as 150 or 216, leaves every control as it was and
                ' reaches Exit Sub.
                Case Else
            End Select
            ' Every case that does not jump stops here. The Missing and Routine blocks below are
            ' reached only through their GoTo statements.
            Exit Sub


' Reached only when the stage code is 0, whether IN_LienStatus returned it or no lien row matched
' the invoice.
Missing:    'No Information - Show Alert
            ' ProcessingPause is raised before the prompt and lowered only on Yes. On No it stays
            ' True and DBLockedFail is set instead.
            ProcessingPause = True
            ' MsgBox returns the button pressed as a number, which is compared with vbYes below.
            Dim intResponse As Integer = MsgBox("No Indiana lien history could be found for this invoice. Do you wish to start one?", MsgBoxStyle.YesNo, "Missing IN Lien History")
            If intResponse = vbYes Then
                ProcessingPause = False
                ' IMPSQLCriteria is the same invoice value the lookup used, so the status bar
                ' names the invoice the record is being created for.
                AppendSB("Creating Lien Record for invoice #" & IMPSQLCriteria)
                ' Called between the Creating and Save Complete status messages. Progress moves to
                ' 80 once it returns.
                AddNew()
                SplashProgress = 80
                AppendSB("Save Complete!")
                ' The reload happens only when StateName is IN. For any other value the form is
                ' left untouched and control goes to KillLoad. The recursive call repeats the
                ' whole lookup, so if there is still no row matching IMPSQLCriteria, the same
                ' prompt appears again.
                Select Case StateName
                    Case "IN"
                        'Thank you microsoft for forcing this rebuild!!! Grrr.
                        IN_LoadLienStatus()
                End Select
            Else
                ' DBLockedFail is set but not read anywhere in this method; the form is left as it
                ' was.
                DBLockedFail = True
            End If

            'Show nothing from below
            GoTo KillLoad


' Layout for code 215, reached only through its GoTo. It assigns the same controls and values as
' case 214, but falls through to KillLoad instead of reaching Exit Sub.
Routine:    '68HrAuctionNoticeAdvertiseBoth
            INpnlBMVInfoReturn.Visible = True
            INpnlImpoundNotice.Visible = False
            INpnlAuctionNotice.Visible = False
            INpnlAuction.Visible = True
            INchkTowWeb.Enabled = False
            INchkNoINRecord.Enabled = False
            INchkNoINRecord.Visible = True
            INlblExternalSearch_Date.Enabled = False
            INchkNoOtherRecord.Enabled = False
            INchkNoOtherRecord.Visible = True
            INbtnBMVInfo_Save.Visible = False
            INbtnBMVInfo_Clear.Visible = False
            INbtnBMVInfoReturn_Save.Visible = False
            INbtnBMVInfoReturn_Clear.Visible = True
            INbtnExternalSearch_Save.Visible = False
            INbtnExternalSearch_Clear.Visible = False
            INbtnImpoundNotice_Clear.Visible = False
            INlblBMVInfo_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE.ToString, DateFormat.ShortDate)
            INlblBMVInfoReturn_Date.Text = "No owner information found."
            INlblImpoundNotice_Date.Text = "No owner information found."
            INlblAuctionNotice_Date.Text = FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_AUCTION_NOTIFY_DATE.ToString, DateFormat.ShortDate)
            INlblAuctionDate_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE.ToString, DateFormat.ShortDate)
            INlblAuctionAd_Date.Text = FormatDateTime(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_ADVERTISED.ToString, DateFormat.ShortDate)

            If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE > #1/1/1901# Then
                INlblExternalSearch_Date.Text = "Expanded Search On: " & FormatDateTime(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_SEARCH_OTHER_DATE.ToString, DateFormat.ShortDate)
            Else
                INlblExternalSearch_Date.Text = ""
            End If

            ' IN_Requirements is 215 on this path, so the status text is built for that code.
            INlblCurrentStatus.Text = IN_LienStatusText(IN_Requirements, 3, ImpoundAgeDate, AuctionDate, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_BMV_OWNER_INFO_DATE, DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_OWNER_NOTIFY_DATE)
            INlblBMVInfo_Action.Text = "Done"
            INlblBMVInfo_Action.BackColor = Color.ForestGreen
            INlblBMVInfo_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnBMVInfo_Save.Visible = False
            INbtnBMVInfo_Clear.Visible = False
            INlblBMVInfoReturn_Action.Text = "Done"
            INlblBMVInfoReturn_Action.BackColor = Color.ForestGreen
            INlblBMVInfoReturn_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnBMVInfoReturn_Save.Visible = False
            INbtnBMVInfoReturn_Clear.Visible = False
            INlblImpoundNotice_Action.Text = "Done"
            INlblImpoundNotice_Action.BackColor = Color.ForestGreen
            INlblImpoundNotice_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnImpoundNotice_Save.Visible = False
            INbtnImpoundNotice_Clear.Visible = False
            INlblAuctionNotice_Action.Text = "Done"
            INlblAuctionNotice_Action.BackColor = Color.ForestGreen
            INlblAuctionNotice_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnAuctionNotice_Save.Visible = False
            INbtnAuctionNotice_Clear.Visible = False
            INlblAuctionDate_Action.Text = "Done"
            INlblAuctionDate_Action.BackColor = Color.ForestGreen
            INlblAuctionDate_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnAuctionDate_Save.Visible = False
            INbtnAuctionDate_Clear.Visible = False
            INlblAuctionAd_Action.Text = "Done"
            INlblAuctionAd_Action.BackColor = Color.ForestGreen
            INlblAuctionAd_Action.BorderStyle = BorderStyle.Fixed3D
            INbtnAuctionAd_Save.Visible = False
            INbtnAuctionAd_Clear.Visible = True
' Shared exit for the Missing block and the Routine fall-through; nothing else runs inside the Try
' after it.
KillLoad:

        Catch ex As Exception
            ' The status bar log gets the form name, the message and the stack trace, and LogGSB
            ' is called before the user sees anything.
            AppendSB(Me.Name & ": LoadLienStatus")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Both pause flags are raised only while the modal box is open, and both are set to
            ' False once it closes, whatever values they held before the error.
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try

    End Sub
End Class
