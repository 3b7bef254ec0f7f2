' Guards startup of the main form against an altered or expired database. DBIntegrity compares the
' company rows with the licensed count and name checks, then validates the five stored expiration
' codes. DBExpiration turns those same codes into an expiration date and may write them back.
' ConfirmDBOK test-opens the OleDb connection and hands format errors to a repair routine, and
' KillAccess puts the form into a read-only lockdown. Apart from ConfirmDBOK's return value, they
' share results through TowAdminGlobal and TowAdminCo fields. Each message box is wrapped by
' setting SplashPause and ProcessingPause to True and then back to False. DBIntegrity and
' DBExpiration read row 0 of tbl_DB_PARAMETERS, so that row must be loaded before either runs.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls


Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    Private Sub DBIntegrity()
        ' The flag starts True and only a failed check turns it False, so an empty company table
        ' (the first-load case) leaves it True and fills C0 through C5 below.
        TowAdminGlobal.DBIntegrityOK = True
        If DS_Company_Info1.tbl_COMPANY_INFO.Count <= 0 Then '----- SKIP FIRST LOAD
        Else
            '================================ FIXING MULTI-COMPANY DATABASE PROBLEM
            '================================ YOU CAN NOT ADD COMPANIES USING THE TOWADMIN APP
            '================================ BUT IT IS POSSIBLE TO BYPASS THIS RESTRICTION
            '================================ USING MS ACCESS!
            '================================ CHECK COMPANIES FOR VARIATIONS IN NAMES (ENTRY TAMPERING)
            '========================================================================================================================
            '================================ CHECK COMPANY NAME ENTRY IN DATABASE
            Dim xCompanyCount As Integer = DS_Company_Info1.tbl_COMPANY_INFO.Count
            ' The checks run in a fixed order and the first failure returns early. A licensed
            ' count above 5 fails here whatever the table holds. With a licensed count of 2 and 3
            ' company rows, the next branch is taken instead.
            If TowAdminCo.CompanyCount > 5 Then
                TowAdminGlobal.DBIntegrityOK = False
                TowAdminGlobal.SplashPause = True
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Additional Tow Firms have been added to the configuration. The Tow Administrator will not function until the original configuration has been restored. Please contact TALVETIA for a new key code.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Exit Sub
            ElseIf xCompanyCount > TowAdminCo.CompanyCount Then
                TowAdminGlobal.DBIntegrityOK = False
                TowAdminGlobal.SplashPause = True
                TowAdminGlobal.ProcessingPause = True
                MsgBox("Additional Tow Firms have been added to the database. The Tow Administrator will not function until the original configuration has been restored.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                '-- RESET COMPANY DB BY DELETING ADDITIONAL COMPANIES
                TowAdminGlobal.TimerBypass = True
                ' TimerBypass is raised only while the modal CompanyInfo dialog is open and
                ' lowered right after it closes. The user is then told to restart instead of going
                ' on with the current data.
                Using xForm As New CompanyInfo(0)
                    xForm.ShowDialog(Me)
                End Using
                TowAdminGlobal.TimerBypass = False
                MsgBox("You will need to close and restart the Tow Administrator before your changes will take effect.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                Exit Sub
            Else
                ' The table has at least one row here because the empty case was skipped above, so
                ' with 3 rows the array holds indices 0 to 2.
                Dim xCompanyNames(xCompanyCount - 1) As String
                Dim xCIndex As Integer = 0
                ' Moves the form's bound current record to the first company. The loop below reads
                ' rows by index, not through this position.
                Me.BindingContext(DS_Company_Info1, "tbl_COMPANY_INFO").Position = 0
                Do While xCIndex < xCompanyCount
                    xCompanyNames(xCIndex) = DS_Company_Info1.tbl_COMPANY_INFO(xCIndex).COMPANY_NAME.ToString
                    xCIndex += 1
                Loop
                xCIndex = 0
                Dim xCPass As Boolean = True
                Dim xAllPass As Boolean = True
                ' Every name is checked with no early exit, and xAllPass can only go from True to
                ' False. One failing name out of three is therefore enough to fail the whole
                ' check.
                For Each Item As String In xCompanyNames
                    xCPass = TowAdminWA.CheckCompanyNames(xCompanyNames(xCIndex))
                    If xCPass = False Then xAllPass = False
                    xCIndex += 1
                Next

                '-- IF xAllPass IS FALSE THEN : Company Configuration Error
                If xAllPass = False Then
                    TowAdminGlobal.DBIntegrityOK = False
                    TowAdminGlobal.SplashPause = True
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("A Company Name in the database has been altered. The Tow Administrator will not function until the original configuration has been restored.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                    '-- RESET COMPANY DB BY DELETING ADDITIONAL COMPANIES
                    TowAdminGlobal.TimerBypass = True
                    Using xForm As New CompanyInfo(0)
                        xForm.ShowDialog(Me)
                    End Using
                    TowAdminGlobal.TimerBypass = False
                    MsgBox("You will need to close and restart the Tow Administrator before your changes will take effect.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.SplashPause = False
                    Exit Sub
                End If

                '========================================================================================================================
                '=============================================================================================
                'CODE VALIDATION: IF THE DATABASE IS "TAMPERED WITH" OUTSIDE OF THE APPLICATION THEN THIS WILL
                'PREVENT THE APPLICATION FROM RUNNING AND PROVIDE AN ERROR MESSAGE.

                If TowAdminGlobal.CodeValidation(DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE1.ToString, DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE2.ToString, DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE3.ToString, DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE4.ToString, DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE5.ToString, TowAdminGlobal.PrimaryName, False) = False Then
                    ' Reached only when the company checks pass. Unlike the earlier branches there
                    ' is no Exit Sub, so execution falls through to the log line and to the branch
                    ' that clears C0 through C5.
                    TowAdminGlobal.DBIntegrityOK = False
                    TowAdminGlobal.SplashPause = True
                    TowAdminGlobal.ProcessingPause = True
                    MsgBox("The Validation Code could not be authenticated. The Tow Administrator will not function until an authenticated Validation Code has been entered.", MsgBoxStyle.OkOnly, "Database Tampering Detected!")
                    TowAdminGlobal.ProcessingPause = False
                    TowAdminGlobal.SplashPause = False
                End If
            End If
        End If
        ' The result is logged on every path that reaches here, including the first-load skip.
        TowAdminGlobal.AppendSB("DB Integrity: " & CStr(TowAdminGlobal.DBIntegrityOK))
        If TowAdminGlobal.DBIntegrityOK = True Then
            ' C0 through C5 are filled from the licensed primary company name and the five stored
            ' codes only when every check passed. Any failure leaves them empty, the same state
            ' KillAccess sets.
            TowAdminGlobal.C0 = TowAdminCo.CompanyName1
            TowAdminGlobal.C1 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE1.ToString
            TowAdminGlobal.C2 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE2.ToString
            TowAdminGlobal.C3 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE3.ToString
            TowAdminGlobal.C4 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE4.ToString
            TowAdminGlobal.C5 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE5.ToString
        Else
            TowAdminGlobal.C0 = ""
            TowAdminGlobal.C1 = ""
            TowAdminGlobal.C2 = ""
            TowAdminGlobal.C3 = ""
            TowAdminGlobal.C4 = ""
            TowAdminGlobal.C5 = ""
        End If
    End Sub
    ''' <summary>
    ''' Derives TowAdminGlobal.ExpirationDate from the five stored codes and the primary name, and
    ''' logs it whether or not it lies in the future.
    ''' </summary>
    Private Sub DBExpiration()
        Dim x1, x2, x3, x4, x5 As String
        x1 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE1.ToString
        x2 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE2.ToString
        x3 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE3.ToString
        x4 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE4.ToString
        x5 = DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE5.ToString

        TowAdminGlobal.ExpirationDate = TowAdminGlobal.CalculateExpirationDate(x1, x2, x3, x4, x5, TowAdminGlobal.PrimaryName, True, True)
        ' Only a date later than the current time leads to the store-back step. If the second code
        ' string read before the calculation differs from the row's current value, all five
        ' strings are written to row 0 and saved through Save_tbl_DB_PARAMETERS. The licensed
        ' company count is then recalculated from the fifth code, and DBIntegrity compares that
        ' count against the table.
        If TowAdminGlobal.ExpirationDate > Now Then
            '======================================================================================================================
            If x2 <> DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE2.ToString Then
                '-- IF CODE IS NEW
                DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE1 = x1
                DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE2 = x2
                DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE3 = x3
                DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE4 = x4
                DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE5 = x5
                Save_tbl_DB_PARAMETERS()
                TowAdminCo.CompanyCount = TowAdminGlobal.CalculateCoCount(DS_tbl_DB_PARAMETERS1.tbl_DB_PARAMETERS(0).EXPIRATION_CODE5.ToString, TowAdminGlobal.PrimaryName)
            End If
        End If
        TowAdminGlobal.AppendSB("Expiration Date: " & CStr(TowAdminGlobal.ExpirationDate))
    End Sub
    ''' <summary>
    ''' Returns True when the connection opens without error, or when a format error leads to a
    ''' repair that RepairDB reports as successful. Any other exception is logged with its stack
    ''' trace, shown to the user, and leaves the result False.
    ''' </summary>
    Private Function ConfirmDBOK(ByVal parDBFolderLoc As String, ByVal parArchiveDB As Boolean) As Boolean
        Dim xDBOK As Boolean = False
        Try
            TowAdminGlobal.AppendSB("Testing Database Integrity")
            oConnTowAdmin.Open()
            ' Holds the connection open for three seconds before closing it, so every successful
            ' test adds that delay.
            Thread.Sleep(3000)
            xDBOK = True
            oConnTowAdmin.Close()
            TowAdminGlobal.AppendSB("Database Testing Passed")
        Catch ex As Exception
            ' Like with * wildcards matches the phrase anywhere in the exception message, so only
            ' that provider error takes the repair path.
            If ex.Message Like "*Unrecognized database format*" Then
                TowAdminGlobal.SplashPause = True
                TowAdminGlobal.ProcessingPause = True
                ' A folder equal to the process's current directory is treated as local. Any other
                ' path gets the remote warning about server permissions.
                If parDBFolderLoc = CurDir().ToString Then
                    MsgBox("An error has been detected with the database, the Tow Administrator will attempt to repair the problem." & vbCrLf & vbCrLf & "The repair operation may take a couple minutes depending on the size of your database, please wait one moment.", MsgBoxStyle.OkOnly, "Database Error")
                Else
                    MsgBox("An error has been detected with the REMOTE database, the Tow Administrator will attempt to repair the problem. However, you my not have sufficient permissions on the server to complete the repair operation from this computer. You may need to start the Tow Administrator on the server and attempt to repair the database from that location." & vbCrLf & vbCrLf & "The repair operation may take a couple minutes depending on the size of your database, please wait one moment.", MsgBoxStyle.OkOnly, "Database Error")
                End If
                TowAdminGlobal.ProcessingPause = False
                TowAdminGlobal.SplashPause = False
                ' The pause flags are cleared before the two-second wait and the call to RepairDB,
                ' whose result becomes the return value.
                Thread.Sleep(2000)
                xDBOK = TowAdminGlobal.RepairDB(parDBFolderLoc, parArchiveDB, False)
            Else
                TowAdminGlobal.AppendSB(ex.Message)
                TowAdminGlobal.AppendSB(ex.StackTrace)
                TowAdminGlobal.SplashPause = True
                TowAdminGlobal.ProcessingPause = True
                MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, Me.Text.ToString & " Error")
                TowAdminGlobal.SplashPause = False
                TowAdminGlobal.ProcessingPause = False
            End If
        End Try
        Return xDBOK
    End Function
    ''' <summary>
    ''' Puts the form into a read-only lockdown. It clears the code strings C0 through C5 and sets
    ''' NotExpired to False, matching the state left by a failed DBIntegrity.
    ''' </summary>
    Private Sub KillAccess()
        TowAdminGlobal.C0 = ""
        TowAdminGlobal.C1 = ""
        TowAdminGlobal.C2 = ""
        TowAdminGlobal.C3 = ""
        TowAdminGlobal.C4 = ""
        TowAdminGlobal.C5 = ""
        TowAdminGlobal.NotExpired = False
        MAINlblSecurityStatus.Text = "Tow Admin Client Lockdown - Security is set to Read-Only"
        ' The listed print, financial, security and add, edit and delete permissions are set
        ' False. Security_Advanced and Security_Activate are set True and the level is fixed at 1,
        ' all before SecurityDisable and AdvSecurityDisable run.
        TowAdminGlobal.Security_Print = False
        TowAdminGlobal.Security_Financial = False
        TowAdminGlobal.Security_Security = False
        TowAdminGlobal.Security_Impound_Add = False
        TowAdminGlobal.Security_Impound_Delete = False
        TowAdminGlobal.Security_Impound_Edit = False
        TowAdminGlobal.Security_Transport_Add = False
        TowAdminGlobal.Security_Transport_Delete = False
        TowAdminGlobal.Security_Transport_Edit = False
        TowAdminGlobal.Security_Dispatch_Add = False
        TowAdminGlobal.Security_Dispatch_Delete = False
        TowAdminGlobal.Security_Dispatch_Edit = False
        TowAdminGlobal.Security_Configuration_Add = False
        TowAdminGlobal.Security_Configuration_Delete = False
        TowAdminGlobal.Security_Configuration_Edit = False
        TowAdminGlobal.Security_Advanced = True
        TowAdminGlobal.Security_Level = 1
        TowAdminGlobal.Security_Activate = True
        SecurityDisable()
        AdvSecurityDisable()
        ' Resetting SecCredVerified means credentials verified earlier no longer count after
        ' lockdown.
        TowAdminGlobal.SecCredVerified = False
        mnuFile.Enabled = False
        mnuConfiguration.Enabled = False
        mnuPrint.Enabled = False
        mnuBilling.Enabled = False
        mnuFinancial.Enabled = False
        mnuTools.Enabled = False
        ' mnuDBParameters is the only menu this method enables. Every other menu and new-record
        ' label it touches is disabled.
        mnuDBParameters.Enabled = True
        mnuUpload.Enabled = False
        mnuResetPassword.Enabled = False
        mnuVerboseLogging.Enabled = False
        mnuStrictDBLocking.Enabled = False
        MAINlblNewImpound.Enabled = False
        MAINlblNewTransport.Enabled = False
        MAINlblNewDispatch.Enabled = False
        mnuConfiguration.Enabled = False
        mnuNewImpound.Enabled = False
        mnuNewTransport.Enabled = False
    End Sub

End Class
