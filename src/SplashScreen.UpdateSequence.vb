' Drives the splash screen's database update display and sequence. ExecuteDBUpdate runs up to two
' passes. If an archive file exists in DBLocation, it first points OleDbConnection1 at the archive
' and runs UpdateTables then VerifyDataIntegrity. It always finishes with the same pass on the
' live database. Progress goes into GlobalSB through AppendSB and LocalLogGSB. MyUpdateProgressBar
' maps an update name to a bar position, and ShowTickTock appends a blinking marker to the status
' text.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Code for updating progress bar in Background Work using a large switch statement"

    ''' <summary>
    ''' replaces fragile progress bar code
    ''' </summary>
    Private Sub MyUpdateProgressBar(parVersion As String)
        '============================================================================
        'this keeps track of what record you are working in terms of the total "end" that you process
        'this will be in error if you do not get the end value correct

        Dim intEnd As Integer = 36

        ' Each recognised update name maps to a fixed step number out of intEnd, and the bar is
        ' set to the truncated percentage. A name that matches no case leaves the bar where it
        ' was.
        Select Case parVersion

            Case "Update_4_138_7"
                ' Step 1 of 36 gives 100 * (1 / 36) = 2.77..., and Fix truncates it to 2. Because
                ' of the truncation the bar never rounds up past the true fraction.
                ProgressBar1.Value = CInt(Fix(100 * (1 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_139_8"
                ProgressBar1.Value = CInt(Fix(100 * (2 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_140_9"
                ProgressBar1.Value = CInt(Fix(100 * (3 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_141_12"
                ProgressBar1.Value = CInt(Fix(100 * (4 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_144_13"
                ProgressBar1.Value = CInt(Fix(100 * (5 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_145_14"
                ProgressBar1.Value = CInt(Fix(100 * (6 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_145_15"
                ProgressBar1.Value = CInt(Fix(100 * (7 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_145_17"
                ProgressBar1.Value = CInt(Fix(100 * (8 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_146_18"
                ProgressBar1.Value = CInt(Fix(100 * (9 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_147_19"
                ProgressBar1.Value = CInt(Fix(100 * (10 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_148_20"
                ProgressBar1.Value = CInt(Fix(100 * (11 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_149_21"
                ProgressBar1.Value = CInt(Fix(100 * (12 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_150_23"
                ProgressBar1.Value = CInt(Fix(100 * (13 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_152_25"
                ProgressBar1.Value = CInt(Fix(100 * (14 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_153_26"
                ProgressBar1.Value = CInt(Fix(100 * (15 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_154_27"
                ProgressBar1.Value = CInt(Fix(100 * (16 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_155_28"
                ProgressBar1.Value = CInt(Fix(100 * (17 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_156_29"
                ProgressBar1.Value = CInt(Fix(100 * (18 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_157_30"
                ProgressBar1.Value = CInt(Fix(100 * (19 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_158_31"
                ProgressBar1.Value = CInt(Fix(100 * (20 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_159_32"
                ProgressBar1.Value = CInt(Fix(100 * (21 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_160_33"
                ProgressBar1.Value = CInt(Fix(100 * (22 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_161_34"
                ProgressBar1.Value = CInt(Fix(100 * (23 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_162_35"
                ProgressBar1.Value = CInt(Fix(100 * (24 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_163_36"
                ProgressBar1.Value = CInt(Fix(100 * (26 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_164_37"
                ProgressBar1.Value = CInt(Fix(100 * (27 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_165_38"
                ProgressBar1.Value = CInt(Fix(100 * (28 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_166_39"
                ProgressBar1.Value = CInt(Fix(100 * (29 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_167_40"
                ProgressBar1.Value = CInt(Fix(100 * (30 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_168_41"
                ProgressBar1.Value = CInt(Fix(100 * (31 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_169_42"
                ProgressBar1.Value = CInt(Fix(100 * (32 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_170_43"
                ProgressBar1.Value = CInt(Fix(100 * (33 / intEnd)))
                ProgressBar1.Refresh()

            Case "Update_4_171_44"
                ProgressBar1.Value = CInt(Fix(100 * (34 / intEnd)))
                ProgressBar1.Refresh()

            ' The last listed step is 35 of 36, which gives 97.2 truncated to 97, so no case here
            ' fills the bar to 100.
            Case "Update_4_172_45"
                ProgressBar1.Value = CInt(Fix(100 * (35 / intEnd)))
                ProgressBar1.Refresh()

        End Select
        intEnd = 0

    End Sub 'MyUpdateProgressBar

#End Region

#Region "Show TickTock in the SplashScreen Text Box - comment line out if you do not wan this"

    ''' <summary>
    ''' Each call adds one character, alternating between "O" and "o", so repeated calls build a
    ''' visibly growing OoOo run.
    ''' </summary>
    Private Sub ShowTickTock()

        'code that counts after the init has been done

        If GlobalSB.ToString.EndsWith("O") Then
            ' The last character was "O", so a lowercase "o" is added. Otherwise the else branch
            ' adds "O", including when the buffer ends with anything else or is empty.
            GlobalSB.Append("o")
            Me.txtStatus.Text = GlobalSB.ToString
            ' The whole buffer is copied into the box on every call. The last character is then
            ' selected and scrolled to, so the newest marker stays in view. Since a character was
            ' just appended, the buffer is never empty here.
            txtStatus.Select(txtStatus.TextLength - 1, 1)
            txtStatus.ScrollToCaret()
        Else
            GlobalSB.Append("O")
            Me.txtStatus.Text = GlobalSB.ToString
            txtStatus.Select(txtStatus.TextLength - 1, 1)
            txtStatus.ScrollToCaret()
        End If

    End Sub

#End Region

#Region "Execute Database Update Sequence"

    ''' <summary>
    ''' The archive pass, when there is one, completes before the live connection string is set. The
    ''' live setting is therefore the one left in place for the rest of the run.
    ''' </summary>
    Private Sub ExecuteDBUpdate()
        ' Both flags start False. The same two variables serve the archive and live passes and are
        ' not reset in between, so the live pass sees whatever values they hold after the archive
        ' pass.
        Dim blnInitiateReindex As Boolean
        Dim bInitialCopyReindex As Boolean
        Dim ThisVersion As String

        'Calling the UpdateTables function without Archive boolean indicates live database
        If File.Exists(DBLocation & "\TowAdmin_Archive.mde") = True Then

            'here we change the name of the file that will be updated
            OleDbConnection1.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", True)
            'so that we can track this

            ThisVersion = V1A.ToString & "." & V2A.ToString & "." & V3A.ToString
            ' The archive pass reports its version built from V1A, V2A and V3A, which keeps its
            ' log line distinct from the live pass that uses V1, V2 and V3.
            AppendSB("Perform Database Check: " & ThisVersion & " - Archive Database...")
            AppendSB("Verify Database Tables")
            LocalLogGSB()
            ' The bar is put back to 1 before UpdateTables and again before VerifyDataIntegrity,
            ' so each stage starts its display from the beginning.
            ProgressBar1.Value = 1
            UpdateTables(blnInitiateReindex, bInitialCopyReindex, ThisVersion)
            ProgressBar1.Value = 1
            VerifyDataIntegrity(bInitialCopyReindex)
            AppendSB(vbCrLf)

        End If
        ' then we data harden the live database
        OleDbConnection1.ConnectionString = SetConnectionString("MDE", "USELOCAL", "USELOCAL", False)
        '==============================================================================================
        ' Set the database connection for use during program execution

        ThisVersion = V1.ToString & "." & V2.ToString & "." & V3.ToString
        ' This pass runs whether or not the archive file exists. It is the step that leaves
        ' OleDbConnection1 configured for normal program use.
        AppendSB("Perform Database Check: " & ThisVersion & " - Live Database...")
        AppendSB("Verify Database Tables")
        LocalLogGSB()
        ProgressBar1.Value = 1
        ' The same reindex flags are passed again here. The second call to VerifyDataIntegrity
        ' receives bInitialCopyReindex as it stands after this UpdateTables call.
        UpdateTables(blnInitiateReindex, bInitialCopyReindex, ThisVersion)
        ProgressBar1.Value = 1
        VerifyDataIntegrity(bInitialCopyReindex)

        ' The line break is added straight to GlobalSB, and the completion message then goes
        ' through AppendSB before the buffer is logged.
        GlobalSB.Append(vbCrLf)
        AppendSB("Database Update Complete")
        LocalLogGSB()

        ' UpdateInProgress is cleared only after both passes and the final log, so it stays True
        ' for the whole sequence.
        UpdateInProgress = False
    End Sub

#End Region

End Class
