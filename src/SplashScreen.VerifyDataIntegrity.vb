' Opens the shared OleDb connection if it is closed, optionally copies every tbl_AGENT row into
' tbl_PROPERTY, then runs NULLCleanup_SQL. Each phase is logged through AppendSB and LocalLogGSB.
' ProgressBar1 advances three steps when migrating and one otherwise.
Imports System.Data
Imports System.Data.OleDb
Imports System.Web
Imports System.Net.Mail
Imports System.Windows.Forms.MessageBox
Imports TowAdmin.TowAdminGlobal
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Drawing.Printing

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    Private Sub VerifyDataIntegrity(ByRef parMigrateAgent As Boolean)
        Try
            If Me.OleDbConnection1.State = System.Data.ConnectionState.Closed Then
                Me.OleDbConnection1.Open()
            End If
            If parMigrateAgent = True Then
                AppendSB("Pre-Migration Null Check")
                Call LocalLogGSB()
                Me.ProgressBar1.Value += 1
                Me.ProgressBar1.Refresh()
                AppendSB("Migrate Data...")
                Call LocalLogGSB()
                Try
                    ' Reuses the versions adapter's SelectCommand object, so its CommandText still
                    ' holds this INSERT afterwards; the SELECT columns map pairwise, in order,
                    ' onto the INSERT column list.
                    Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "INSERT INTO tbl_PROPERTY (PROPERTY_ACCOUNT_NUMBER, PROPERTY_NAME, PROPERTY_ADDRESS, PROPERTY_CITY, " & _
                                                                    "PROPERTY_STATE, PROPERTY_ZIP, PROPERTY_PHONE, PROPERTY_DAILY_RATE, PROPERTY_HOURLY_RATE, PROPERTY_INACTIVE ) " & _
                                                                    "SELECT tbl_AGENT.AGENT_CODE, tbl_AGENT.AGENT_NAME, tbl_AGENT.AGENT_ADDRESS, tbl_AGENT.AGENT_CITY, tbl_AGENT.AGENT_STATE, " & _
                                                                    "tbl_AGENT.AGENT_ZIP, tbl_AGENT.AGENT_PHONE, tbl_AGENT.AGENT_DAILY_RATE, tbl_AGENT.AGENT_HOURLY_RATE, tbl_AGENT.INACTIVE FROM tbl_AGENT"
                    Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                Catch ex As Exception
                    ' A migration failure is logged and not rethrown, so the null cleanup below
                    ' still runs.
                    AppendSB("Unable to migrate Agent data to Property Manager")
                    AppendSB("Message: " & ex.Message)
                    AppendSB("Stack: " & ex.StackTrace)
                    Call LocalLogGSB()
                End Try
                Me.ProgressBar1.Value += 1
                Me.ProgressBar1.Refresh()
            End If
            AppendSB("Verifying Null Data, Post-Update")
            Call LocalLogGSB()
            Try
                Call NULLCleanup_SQL()
            Catch ex As Exception
                AppendSB("Error Validating Null Data (2)")
                AppendSB(ex.Message)
                AppendSB(ex.StackTrace)
            Finally
            End Try
        Finally
            ' Runs even when an exception escapes, leaving the connection closed before the final
            ' progress step.
            Me.OleDbConnection1.Close()
        End Try
        Me.ProgressBar1.Value += 1
        Me.ProgressBar1.Refresh()

    End Sub

End Class
