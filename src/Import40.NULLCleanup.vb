' Runs a fixed series of database commands after an import, one after another, while advancing a
' splash progress value and logging failures through AppendSB. The form's OleDb connection is
' opened once before the series and closed in a Finally block. Each command sits in its own Try,
' so a failing command does not stop the ones after it. Only a failure outside those inner blocks,
' such as opening the connection, ends the series early.
Imports System.Data.OleDb

Partial Public Class Import40
    Inherits System.Windows.Forms.Form

#Region "Post Import Cleanup"
    ''' <summary>
    ''' Steps run in the listed order, and the result of each ExecuteScalar call is discarded, so
    ''' only success or failure matters here. Each of the 47 calls adds 2 to SplashProgress, 94 in
    ''' total. SplashProgress is not reset here, so that 94 is added to whatever value it held on
    ''' entry.
    ''' </summary>
    Private Sub NULLCleanup()
        ' This is set before the connection is opened, so the maximum is in place even when Open
        ' fails and no command runs.
        SplashProgressMax = 100
        ' The outer Try covers opening the connection. The inner Try blocks below catch
        ' per-command errors before they can reach it.
        Try
            ' If Open throws, control jumps straight to the outer Catch. None of the commands run,
            ' and SplashProgress keeps its value from entry.
            OleDbConnection1.Open()
            ' Every line below follows the same pattern. The command runs, and a failure appends a
            ' message naming that command and is otherwise swallowed. The += 2 after End Try runs
            ' whether the command succeeded or not, so progress advances by the same amount either
            ' way.
            Try : uq_NULL_AGENCY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_AGENCY") : End Try : SplashProgress += 2
            Try : uq_NULL_AGENT.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_AGENT") : End Try : SplashProgress += 2
            Try : uq_NULL_BILLING.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_BILLING") : End Try : SplashProgress += 2
            Try : uq_NULL_CHARGES.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_CHARGES") : End Try : SplashProgress += 2
            Try : uq_NULL_CHARGES_IMP.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_CHARGES_IMP") : End Try : SplashProgress += 2
            Try : uq_NULL_CHARGES_TRN.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_CHARGES_TRN") : End Try : SplashProgress += 2
            Try : uq_NULL_COMPANY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_COMPANY") : End Try : SplashProgress += 2
            Try : uq_NULL_COURT.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_COURT") : End Try : SplashProgress += 2
            Try : uq_NULL_DB_PARAM.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_DB_PARAM") : End Try : SplashProgress += 2
            Try : uq_NULL_DEFAULT_SETTINGS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_DEFAULT_SETTINGS") : End Try : SplashProgress += 2
            Try : uq_NULL_DISPATCH.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_DISPATCH") : End Try : SplashProgress += 2
            Try : uq_NULL_DLSCONFIG.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_DLSCONFIG") : End Try : SplashProgress += 2
            Try : uq_NULL_DLSDATA.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_DLSDATA") : End Try : SplashProgress += 2
            Try : uq_NULL_EMPLOYEE.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_EMPLOYEE") : End Try : SplashProgress += 2
            Try : uq_NULL_FAVORITE.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_FAVORITE") : End Try : SplashProgress += 2
            Try : uq_NULL_IMPOUNDS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_IMPOUNDS") : End Try : SplashProgress += 2
            Try : uq_NULL_IP.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_IP") : End Try : SplashProgress += 2
            Try : uq_NULL_IP.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_IP") : End Try : SplashProgress += 2
            Try : uq_NULL_LIEN_IN.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_LIEN_IN") : End Try : SplashProgress += 2
            Try : uq_NULL_LINKED_FILE.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_LINKED_FILE") : End Try : SplashProgress += 2
            Try : uq_NULL_PAYMENT_IMP.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PAYMENT_IMP") : End Try : SplashProgress += 2
            Try : uq_NULL_PAYMENT_TRN.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PAYMENT_TRN") : End Try : SplashProgress += 2
            Try : uq_NULL_PRINT_AVR.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PRINT_AVR") : End Try : SplashProgress += 2
            Try : uq_NULL_PRINT_CONFIG.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PRINT_CONFIG") : End Try : SplashProgress += 2
            Try : uq_NULL_PRINT_MGR.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PRINT_MGR") : End Try : SplashProgress += 2
            Try : uq_NULL_PRINT_NOCAS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PRINT_NOCAS") : End Try : SplashProgress += 2
            Try : uq_NULL_PRINT_NOI.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PRINT_NOI") : End Try : SplashProgress += 2
            Try : uq_NULL_PROPERTY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_PROPERTY") : End Try : SplashProgress += 2
            Try : uq_NULL_QB_HISTORY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_QB_HISTORY") : End Try : SplashProgress += 2
            Try : uq_NULL_QB_PARAMETERS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_QB_PARAMETERS") : End Try : SplashProgress += 2
            Try : uq_NULL_QB_PPE.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_QB_PPE") : End Try : SplashProgress += 2
            Try : uq_NULL_REPORT_CODES.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_REPORT_CODES") : End Try : SplashProgress += 2
            Try : uq_NULL_ROI_TRUCK.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_ROI_TRUCK") : End Try : SplashProgress += 2
            Try : uq_NULL_SECURITY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_SECURITY") : End Try : SplashProgress += 2
            Try : uq_NULL_TASKS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TASKS") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_CHARGES_IMPOUND.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_CHARGES_IMPOUND") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_CHARGES_TRANSPORT.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_CHARGES_TRANSPORT") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_DISPATCH.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_DISPATCH") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_IMPOUNDS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_IMPOUNDS") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_PRINT_SET.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_PRINT_SET") : End Try : SplashProgress += 2
            Try : uq_NULL_TEMPLATE_TRANSPORTS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TEMPLATE_TRANSPORTS") : End Try : SplashProgress += 2
            Try : uq_NULL_TRANSPORT.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TRANSPORT") : End Try : SplashProgress += 2
            Try : uq_NULL_TRUCK.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TRUCK") : End Try : SplashProgress += 2
            Try : uq_NULL_TRUCK_MAINTENANCE.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TRUCK_MAINTENANCE") : End Try : SplashProgress += 2
            Try : uq_NULL_TXTMSGS.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_TXTMSGS") : End Try : SplashProgress += 2
            Try : uq_NULL_WS_AUCTION_HISTORY.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_WS_AUCTION_HISTORY") : End Try : SplashProgress += 2
            ' This is the last step; by here SplashProgress has grown by 94 since entry, whatever
            ' the number of failures.
            Try : uq_NULL_WS_TOWWEB.ExecuteScalar() : Catch ex As Exception : AppendSB("Error Cleaning DB uq_NULL_WS_TOWWEB") : End Try : SplashProgress += 2
        Catch ex As Exception
            ' This is reached when Open fails, or when anything else throws outside the inner Try
            ' blocks, such as AppendSB inside an inner Catch. The same message is logged in both
            ' cases, and the remaining commands are skipped.
            AppendSB("Error Cleaning DB Open Connection")
        Finally
            ' This runs on every path, including after a failed Open. OleDbConnection.Close does
            ' not throw on a connection that is already closed, so calling it when Open never
            ' succeeded raises no further error.
            OleDbConnection1.Close()
        End Try
    End Sub
#End Region

End Class
