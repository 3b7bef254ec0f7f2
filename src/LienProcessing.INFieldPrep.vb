' Prepares the lien-processing form's labels and buttons for display. CA_NoNulls fills blank data
' labels with placeholders: "1/1/1901" for date labels and "False" for flag labels. IN_FieldPrep
' sets the invoice caption and optionally hides buttons. It then sets the caption, colour and
' Save/Clear button visibility for the police-check and publisher's-affidavit steps. It reads
' these from row 0 of the impounds and lien tables, so each table must hold a row before it runs.
Option Explicit On

Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each label is tested on its own, so only empty labels change and any existing text is kept.
    ''' The date placeholder is the same 1/1/1901 value that IN_FieldPrep treats as no date.
    ''' </summary>
    Private Sub CA_NoNulls()

        If CAlblData_INF1126Print.Text = "" Then CAlblData_INF1126Print.Text = "1/1/1901"
        If CAlblData_INF1126Return.Text = "" Then CAlblData_INF1126Return.Text = "1/1/1901"
        If CAlblData_DMVStop.Text = "" Then CAlblData_DMVStop.Text = "False"
        If CAlblData_LSUContacted.Text = "" Then CAlblData_LSUContacted.Text = "False"
        If CAlblData_StopClearDate.Text = "" Then CAlblData_StopClearDate.Text = "1/1/1901"
        If CAlblData_NoDMVRecord.Text = "" Then CAlblData_NoDMVRecord.Text = "False"
        If CAlblData_REG6xxPrint.Text = "" Then CAlblData_REG6xxPrint.Text = "1/1/1901"
        If CAlblData_LienSaleApproved.Text = "" Then CAlblData_LienSaleApproved.Text = "False"
        If CAlblData_LienSaleApprovedDate.Text = "" Then CAlblData_LienSaleApprovedDate.Text = "1/1/1901"
        If CAlblData_AdvertiseDate.Text = "" Then CAlblData_AdvertiseDate.Text = "1/1/1901"
        If CAlblData_Opposition.Text = "" Then CAlblData_Opposition.Text = "False"
        If CAlblData_OppositionDate.Text = "" Then CAlblData_OppositionDate.Text = "1/1/1901"
        If CAlblData_CourtActionFiled.Text = "" Then CAlblData_CourtActionFiled.Text = "False"
        If CAlblData_CourtFileDate.Text = "" Then CAlblData_CourtFileDate.Text = "1/1/1901"
        If CAlblData_OppositionCleared.Text = "" Then CAlblData_OppositionCleared.Text = "False"
        If CAlblData_OppClearDate.Text = "" Then CAlblData_OppClearDate.Text = "1/1/1901"
        If CAlblData_OppClearRelease.Text = "" Then CAlblData_OppClearRelease.Text = "False"
        If CAlblData_OppClearCourt.Text = "" Then CAlblData_OppClearCourt.Text = "False"
        If CAlblData_OppClearCVC2285.Text = "" Then CAlblData_OppClearCVC2285.Text = "False"

    End Sub

    ''' <summary>
    ''' When parHideButtons is True, HideButtons runs before any caption or button below is set.
    ''' </summary>
    Private Sub IN_FieldPrep(ByVal parHideButtons As Boolean)
        LIENlblInvoiceNumber.Text = "Invoice # " & TowAdminGlobal.IMPSQLCriteria

        'hide specific buttons per a specific criteria
        If parHideButtons Then
            HideButtons()
        End If


        ' The JUNK flag only chooses which description the BMV date label shows.
        If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).JUNK Then
            INlblBMVInfo.Text = "Date 322B Submitted to BMV:"
        Else
            INlblBMVInfo.Text = "Date Owner Information Requested:"
        End If


        ' There are three states. If the flag is False, both buttons are hidden. If the flag is
        ' True and the date is after 1/1/1901, only Clear is shown along with the date. If the
        ' flag is True and the date is 1/1/1901 or earlier, only Save is shown.
        If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK = False Then
            INbtnPoliceCheck_Save.Visible = False
            INbtnPoliceCheck_Clear.Visible = False
            INlblPoliceCheck.Text = "NEEDS TO BE COMPLETED BEFORE AUCTION"

            ' The comparison is strict, so an AUCTION_DATE equal to 1/1/1901 stays Black. Only a
            ' later auction date turns the warning Maroon.
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE > #1/1/1901# Then
                INlblPoliceCheck.ForeColor = Color.Maroon
            Else
                INlblPoliceCheck.ForeColor = Color.Black
            End If
        Else
            If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK_DATE > #1/1/1901# Then
                INbtnPoliceCheck_Save.Visible = False
                INbtnPoliceCheck_Clear.Visible = True
                ' The MM/dd/yyyy format pads the month and day to two digits, so the third of May
                ' shows as 05/03.
                INlblPoliceCheck.Text = "Police check completed on " & Format(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_POLICE_CHECK_DATE, "MM/dd/yyyy")
                INlblPoliceCheck.ForeColor = Color.Black
            Else
                INbtnPoliceCheck_Save.Visible = True
                INbtnPoliceCheck_Clear.Visible = False
                INlblPoliceCheck.Text = "Date police check completed has not been saved."
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE > #1/1/1901# Then
                    INlblPoliceCheck.ForeColor = Color.Maroon
                Else
                    INlblPoliceCheck.ForeColor = Color.Black
                End If
            End If
        End If


        ' This follows the same three-state rule as the police check, using the affidavit flag and
        ' received date instead.
        If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT = False Then
            INbtnPublishersAffidavit_Save.Visible = False
            INbtnPublishersAffidavit_Clear.Visible = False
            INlblPublishersAffidavit.Text = "NEEDS TO BE COMPLETED BEFORE AUCTION"
            If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE > #1/1/1901# Then
                INlblPublishersAffidavit.ForeColor = Color.Maroon
            Else
                INlblPublishersAffidavit.ForeColor = Color.Black
            End If
        Else
            If DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT_DATE > #1/1/1901# Then
                INbtnPublishersAffidavit_Save.Visible = False
                INbtnPublishersAffidavit_Clear.Visible = True
                INlblPublishersAffidavit.Text = "Publisher's affidavit was received on " & Format(DS_tbl_LIEN_IN1.tbl_LIEN_IN(0).IN_PUB_AFFIDAVIT_DATE, "MM/dd/yyyy")
                INlblPublishersAffidavit.ForeColor = Color.Black
            Else
                INbtnPublishersAffidavit_Save.Visible = True
                INbtnPublishersAffidavit_Clear.Visible = False
                INlblPublishersAffidavit.Text = "Date publisher's affidavit received has not been saved."
                ' Here the flag is set but no date has been saved, so the caption turns Maroon
                ' when the auction date is later than 1/1/1901.
                If DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE > #1/1/1901# Then
                    INlblPublishersAffidavit.ForeColor = Color.Maroon
                Else
                    INlblPublishersAffidavit.ForeColor = Color.Black
                End If
            End If
        End If

    End Sub

End Class
