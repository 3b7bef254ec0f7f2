' When advanced security is on, the main window's menus, links, buttons and panels are first all
' disabled, then re-enabled in cumulative tiers as Security_Level rises past 1 through 5. Each
' tier only sets controls to True, so a higher level keeps every grant of the lower tiers. One
' specific value of TowAdminCo.CompanyName1 shifts some grants: its print controls open earlier,
' its database maintenance menus open later, and its delete buttons stay off. The configuration
' flags then decide the Configuration menu on their own.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Does nothing unless Security_Advanced is set. The blanket disable must run before the tier
    ''' blocks, so a control ends up enabled only if some tier or flag grants it.
    ''' </summary>
    Private Sub AdvSecurityDisable()
        If TowAdminGlobal.Security_Advanced Then
            mnuTestMode.Enabled = False
            mnuDBParameters.Enabled = False
            mnuArchive.Enabled = False
            mnuBackup.Enabled = False
            mnuRestore.Enabled = False
            mnuVerifyDatabase.Enabled = False
            mnuView.Enabled = False
            mnuConfiguration.Enabled = False
            mnuPrint.Enabled = False
            mnuBilling.Enabled = False
            mnuTools.Enabled = False
            MAINlblNewDispatch.Enabled = False
            MAINlblNewImpound.Enabled = False
            MAINlblNewTransport.Enabled = False
            FNDIMPbtnPrintReport.Enabled = False
            FNDTRNbtnPrintReport.Enabled = False
            FNDDSPbtnPrintReport.Enabled = False
            DSPbtnCreateNew.Enabled = False
            DSPbtnTakeAction.Enabled = False
            DSPDrivingDirections.Enabled = False
            DSPlvwQueueSum.Enabled = False
            DSPlnkDefaultsOnline.Enabled = False
            DSPlnkDefaultsSummary.Enabled = False
            DSPlnkAddNote.Enabled = False
            IMPRelease.Enabled = False
            IMPAuction.Enabled = False
            IMPlnkAddNote.Enabled = False
            IMPbtnPrint.Enabled = False
            TRNbtnPrint.Enabled = False
            TRNDrivingDirections.Enabled = False
            TRNlnkAddNote.Enabled = False
            DSPlnkManageNotes.Enabled = False
            IMPlnkManageNotes.Enabled = False
            TRNlnkManageNotes.Enabled = False
            RESCALpnlBase1.Enabled = False
            RESCALpnlBase2.Enabled = False
            GroupBox14.Enabled = False

            ' The checks use "greater than", so a level passes every lower check as well. For
            ' example, level 4 runs the blocks for 1, 2 and 3. Level 2 and up regain note adding
            ' and note management on all three tabs.
            If TowAdminGlobal.Security_Level > 1 Then
                DSPlnkAddNote.Enabled = True
                IMPlnkAddNote.Enabled = True
                TRNlnkAddNote.Enabled = True
                DSPlnkManageNotes.Enabled = True
                IMPlnkManageNotes.Enabled = True
                TRNlnkManageNotes.Enabled = True
            End If
            ' For the matched company name, the print reports and print menu open here at level 3,
            ' one level before other companies get them.
            If TowAdminGlobal.Security_Level > 2 Then
                mnuTestMode.Enabled = True
                MAINlblNewDispatch.Enabled = True
                MAINlblNewImpound.Enabled = True
                MAINlblNewTransport.Enabled = True
                DSPbtnCreateNew.Enabled = True
                DSPbtnTakeAction.Enabled = True
                DSPDrivingDirections.Enabled = True
                DSPlvwQueueSum.Enabled = True
                TRNDrivingDirections.Enabled = True
                If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                    FNDIMPbtnPrintReport.Enabled = True
                    FNDTRNbtnPrintReport.Enabled = True
                    FNDDSPbtnPrintReport.Enabled = True
                    mnuPrint.Enabled = True
                    IMPbtnPrint.Enabled = True
                End If
            End If
            If TowAdminGlobal.Security_Level > 3 Then
                mnuView.Enabled = True
                mnuPrint.Enabled = True
                mnuBilling.Enabled = True
                mnuTools.Enabled = True
                IMPRelease.Enabled = True
                IMPAuction.Enabled = True
                IMPbtnPrint.Enabled = True
                TRNbtnPrint.Enabled = True
                ' The empty Then branch keeps DB parameters closed for the matched company. It
                ' reopens only at level 6.
                If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                Else
                    mnuDBParameters.Enabled = True
                End If
            End If
            ' For the matched company, archive, backup, restore and DB parameters are skipped
            ' here. For example, level 5 gets them for other companies, but the matched one waits
            ' for level 6. mnuFile is enabled here, but this method never disables it.
            If TowAdminGlobal.Security_Level > 4 Then
                mnuFile.Enabled = True
                mnuVerifyDatabase.Enabled = True
                If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                Else
                    mnuArchive.Enabled = True
                    mnuBackup.Enabled = True
                    mnuRestore.Enabled = True
                    mnuDBParameters.Enabled = True
                End If
                FNDIMPbtnPrintReport.Enabled = True
                FNDTRNbtnPrintReport.Enabled = True
                FNDDSPbtnPrintReport.Enabled = True
                DSPlnkDefaultsOnline.Enabled = True
                DSPlnkDefaultsSummary.Enabled = True
                RESCALpnlBase1.Enabled = True
                RESCALpnlBase2.Enabled = True
            End If
            ' From level 6, maintenance, configuration and administration open regardless of
            ' company.
            If TowAdminGlobal.Security_Level > 5 Then
                mnuArchive.Enabled = True
                mnuBackup.Enabled = True
                mnuRestore.Enabled = True
                mnuConfiguration.Enabled = True
                mnuAdministration.Enabled = True
                mnuDBParameters.Enabled = True
            End If

            ' This overrides the tier result. Even level 6 loses Configuration if all three flags
            ' are False, and level 1 gains it if any flag is True.
            If TowAdminGlobal.Security_Configuration_Add = True Or TowAdminGlobal.Security_Configuration_Edit = True Or TowAdminGlobal.Security_Configuration_Delete = True Then
                mnuConfiguration.Enabled = True
            Else
                mnuConfiguration.Enabled = False
            End If

            ' For the matched company, the delete buttons are disabled at every level. Otherwise
            ' they are left as they were.
            If TowAdminCo.CompanyName1 = "CITY OF LONG BEACH, TOWING OPERATIONS" Then
                DSPbtnDelete.Enabled = False
                IMPbtnDelete.Enabled = False
                TRNbtnDelete.Enabled = False
            End If

        End If
    End Sub


End Class
'-------<End>-------Security----------------------------------------------
