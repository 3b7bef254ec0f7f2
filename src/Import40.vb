' Prepares an import from a previous installation's database and reports what it finds. On load,
' the form builds the connection and loads its data sets. It then looks up the previous install
' through CheckRegExists or a fixed temp-folder database file, and disables the import button when
' security rights or a source file are missing. PrepareDB backs up any program and database
' already in the temp folder under a timestamped name, then copies the previous install's files
' there. EncryptSecurity fills the security table and triple-encrypts its text fields once.
' ImportCleanUp trims the default-settings table to one row. Errors go to the shared log through
' AppendSB and LogGSB, and the security step also reports them through its ByRef builder and
' counter.
Imports System.IO
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Partial Public Class Import40
    Inherits System.Windows.Forms.Form

    Private Sub Import40_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole handler and is cleared at the end on both the
        ' closing path and the normal path.
        SubFormLoading = True

        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, False)
        ' When TAClosing is set, the form runs NULLCleanup_SQL and closes without loading data or
        ' setting any labels.
        If TAClosing Then
            NULLCleanup_SQL()
            Me.Close()
        Else

            Try
                ' A LoadDataSet failure is logged and shown to the user, but the rest of Load
                ' still runs.
                LoadDataSet()

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Load (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                ' Both pause flags are raised only while the message box is open and are cleared
                ' right after it.
                ProcessingPause = True
                SplashPause = True
                MsgBox("An error has been detected: " & vbNewLine & vbNewLine & _
                       ex.Message & vbNewLine & _
                       ex.StackTrace, vbOKOnly, _
                       Me.Text.ToString & " Error")
                SplashPause = False
                ProcessingPause = False

            End Try


            ' Importing needs both the impound-add and the transport-add rights; lacking either
            ' one disables the button.
            If Security_Activate Then
                If Not Security_Impound_Add Then btnBeginImport.Enabled = False
                If Not Security_Transport_Add Then btnBeginImport.Enabled = False

            End If

            Dim N1Path As String = ""
            Dim assemblyVersion As String = ""
            Dim strCompName As String = ""

            ' If the company name is not set yet, it is read from the first line of the update
            ' text file. That line must hold at least two pipe-separated fields. If the file is
            ' absent, strCompName stays empty for the registry lookup.
            If TowAdminCo.CompanyName1 = "" Then
                If File.Exists("TowAdminUpdate.txt") Then
                    Dim objReader As New StreamReader("TowAdminUpdate.txt")
                    Dim strbits() As String = Split(objReader.ReadLine, "|")
                    objReader.Close()
                    objReader = Nothing

                    TowAdminCo.CompanyName1 = strbits(0)
                    TowAdminCo.CompanyName2 = strbits(1)
                    strCompName = TowAdminCo.CompanyName1 & TowAdminCo.CompanyName2

                End If
            Else
                strCompName = TowAdminCo.CompanyName1 & TowAdminCo.CompanyName2
            End If

            lblBackupNotice.Text = "Be sure to reguarly back up the Tow Administrator database located at: " & _
                                   CurDir().ToString

            ' On success, CheckRegExists fills N1Path and assemblyVersion through its ByRef
            ' arguments, and both values are used below.
            If CheckRegExists(strCompName, "", "", _
                              "", "", "N1", N1Path, assemblyVersion, True) = True Then
                lblN1Ver.Text = assemblyVersion

                lblPreviousVersion.Text = "Previous Version: " & assemblyVersion & _
                                          " (" & FormatDateTime(File.GetLastAccessTime(N1Path & "\TowAdmin.mde"), _
                                                                DateFormat.GeneralDate) & ")"

            Else
                lblN1Ver.Text = ""

                ' Without a registry entry, the fixed temp-folder database is the only fallback
                ' source, and its version cannot be shown.
                If File.Exists("C:\XTemp\TowAdmin.mde") Then
                    lblPreviousVersion.Text = "Unknown Version Found (Last Modified: " & _
                                          FormatDateTime(File.GetLastAccessTime("C:\XTemp\TowAdmin.mde"), _
                                                                DateFormat.GeneralDate) & ")"
                Else
                    lblPreviousVersion.Text = "Unable to locate the previous database to import from. " & _
                                              "Please contact TALVETIA for assistance."

                    ' Import stays disabled only when neither the registry path nor the fallback
                    ' file exists.
                    btnBeginImport.Enabled = False

                End If

            End If

        End If

        ProgressBar1.Value = 0

        SubFormLoading = False

    End Sub

    ''' <summary>
    ''' Removes the row at the current binding position of the parameters table, or nothing if the
    ''' table is empty. UpdateDataSet is called in both cases.
    ''' </summary>
    Private Sub DeleteRow()

        If Me.BindingContext(Me.DS_DB_Parameters1, "tbl_DB_PARAMETERS").Count > 0 Then
            Me.BindingContext(Me.DS_DB_Parameters1, "tbl_DB_PARAMETERS").RemoveAt(Me.BindingContext(Me.DS_DB_Parameters1, "tbl_DB_PARAMETERS").Position)

        End If

        UpdateDataSet()

    End Sub

    ''' <summary>
    ''' Keeps a single row. With n rows, it removes the row at the current position n−1 times, so 3
    ''' rows give 2 removals and 1 row remains. The table is saved only when n is greater than 1.
    ''' </summary>
    Private Sub Delete_tbl_DEFAULT_SETTINGS()
        Dim intMyCount As Integer = Me.BindingContext(Me.DS_tbl_DEFAULT_SETTINGS1, "tbl_DEFAULT_SETTINGS").Count

        If intMyCount > 1 Then
            Dim CX As Integer = 1

            Me.BindingContext(Me.DS_tbl_DEFAULT_SETTINGS1, _
                              "tbl_DEFAULT_SETTINGS").Position = 0

            Do While CX < intMyCount
                Me.BindingContext(Me.DS_tbl_DEFAULT_SETTINGS1, _
                                  "tbl_DEFAULT_SETTINGS").RemoveAt( _
                                      Me.BindingContext( _
                                          Me.DS_tbl_DEFAULT_SETTINGS1, _
                                          "tbl_DEFAULT_SETTINGS").Position)
                CX = CX + 1
            Loop

            Save_tbl_DEFAULT_SETTINGS()
        End If

    End Sub

    ''' <summary>
    ''' The fill uses a nested Try so the connection is always closed. A fill error is logged and
    ''' counted, and the code below then works on the cleared data set.
    ''' </summary>
    Private Sub EncryptSecurity(ByRef MySB As System.Text.StringBuilder, ByRef MyErrors As Int16)

        Try
            Try
                Me.DS_tbl_SECURITY1.Clear()

                If Me.OleDbConnection1.State = ConnectionState.Closed Then
                    Me.OleDbConnection1.Open()

                End If

                Me.DA_tbl_SECURITY.Fill(Me.DS_tbl_SECURITY1)

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": EncryptSecurity")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()

                MySB.Append("ERROR DETECTED:")
                MySB.Append(ex.Message)
                MySB.Append(vbNewLine)

                MyErrors += 1

            End Try

        Finally
            Me.OleDbConnection1.Close()

        End Try

        Try
            Dim intMyCount As Integer = 0
            Dim CX As Integer = 0

            Me.BindingContext(Me.DS_tbl_SECURITY1, "tbl_SECURITY").Position = CX

            intMyCount = Me.BindingContext(Me.DS_tbl_SECURITY1, "tbl_SECURITY").Count

            ' The ADMIN alias is the marker for the table's state. A plain alias means the table
            ' is not encrypted yet, a triple-encrypted alias means it is already done, and
            ' anything else is an unknown state.
            If intMyCount > 0 Then
                If Me.DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = " & _
                                                                      "'ADMIN'").Length > 0 Then

                    ' Every row is encrypted, not just the ADMIN row. Each of the four fields is
                    ' passed through SecurityEncryptText three times, and the result is stored
                    ' back in the same column.
                    Do While (CX < intMyCount)

                        Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_ALIAS = SecurityEncryptText( _
                                                                              SecurityEncryptText( _
                                                                              SecurityEncryptText(Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_ALIAS.ToString)))
                        Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_PASSWORD = SecurityEncryptText( _
                                                                                 SecurityEncryptText( _
                                                                                 SecurityEncryptText(Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_PASSWORD.ToString)))
                        Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_FIRST = SecurityEncryptText( _
                                                                              SecurityEncryptText( _
                                                                              SecurityEncryptText(Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_FIRST.ToString)))
                        Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_LAST = SecurityEncryptText( _
                                                                             SecurityEncryptText( _
                                                                             SecurityEncryptText(Me.DS_tbl_SECURITY1.tbl_SECURITY(CX).SECURITY_LAST.ToString)))

                        CX = CX + 1

                    Loop

                    ' Changes are saved only after the whole loop. An exception inside the loop
                    ' skips this call, so the encrypted values are not written back.
                    UpdateSecurityDS()

                ElseIf Me.DS_tbl_SECURITY1.Tables("tbl_SECURITY").Select("SECURITY_ALIAS = " & _
                            "'" & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("ADMIN"))) & _
                            "'").Length > 0 Then

                Else
                    ' No plain or encrypted ADMIN alias was found, so no rows are changed, and one
                    ' error is appended and counted.
                    MySB.Append("ERROR DETECTED:")
                    MySB.Append("IMPORT PROGRAM COULD NOT DETERMINE ENCRYPTION LEVEL IN USE, " & _
                                "PLEASE CONTACT TALVETIA!")
                    MySB.Append(vbNewLine)

                    MyErrors += 1

                End If

            End If

        Catch ex As Exception
            ' Errors from selecting, encrypting or saving are reported the same way as fill errors
            ' and add one to MyErrors.
            AppendSB(Me.Name.ToString & ": EncryptSecurity")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()

            MySB.Append("ERROR DETECTED:")
            MySB.Append(ex.Message)
            MySB.Append(vbNewLine)

            MyErrors += 1

        End Try

    End Sub

    Private Sub PrepareDB()

        Dim MySB As New System.Text.StringBuilder
        Dim blnFoundN1 As Boolean
        Dim strFullPath As String = ""

        Dim N1Path As String = ""
        Dim assemblyVersion As String = ""
        Dim strCompName As String = ""

        ' This uses the company name already held in TowAdminCo; the file read in Load happens
        ' only when that name is empty.
        strCompName = TowAdminCo.CompanyName1 & TowAdminCo.CompanyName2

        blnFoundN1 = CheckRegExists(strCompName, "", "", "", "", "N1", N1Path, assemblyVersion, False)

        If blnFoundN1 Then
            Dim dtmDateTime As DateTime = Now

            ' The backup base name is the temp-folder prefix followed by a 12-digit timestamp in
            ' yyMMddHHmmss order.
            MySB.Insert(0, "C:\XTemp\TowAdmin_")
            MySB.Append(Format(dtmDateTime, "yy"))
            MySB.Append(Format(dtmDateTime, "MM"))
            MySB.Append(Format(dtmDateTime, "dd"))
            MySB.Append(Format(dtmDateTime, "HH"))
            MySB.Append(Format(dtmDateTime, "mm"))
            MySB.Append(Format(dtmDateTime, "ss"))

            Dim strBackupBase As String = MySB.ToString

            ' Existing files are renamed out of the way first, because File.Copy without overwrite
            ' throws when the destination exists.
            If File.Exists("C:\XTemp\TowAdmin.exe") Then
                MySB.Append(".exe")
                Rename("C:\XTemp\TowAdmin.exe", MySB.ToString)

            End If

            ' The builder is reset to the base name because ".exe" was appended to it above.
            MySB.Remove(0, MySB.Length)
            MySB.Append(strBackupBase)

            If File.Exists("C:\XTemp\TowAdmin.mde") Then
                MySB.Append(".mde")
                Rename("C:\XTemp\TowAdmin.mde", MySB.ToString)

            End If

            Try
                File.Copy(N1Path & "\TowAdmin.exe", "C:\XTemp\TowAdmin.exe")
                File.Copy(N1Path & "\TowAdmin.mde", "C:\XTemp\TowAdmin.mde")
                ' The third copy's name depends on the branch above. If an old database was
                ' renamed, the builder holds base.mde and the copy becomes base.mde-1.mde;
                ' otherwise it becomes base-1.mde.
                File.Copy(N1Path & "\TowAdmin.mde", MySB.ToString & "-1.mde")

                ' If one copy fails, the copies after it are skipped and the status reads Update
                ' Failure.
                lblStatus.Text = "Backup program successfully copied."

            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": PrepareDB")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()


                MsgBox("Unable to copy the database. Please discontinue and contact TALVETIA " & _
                       "for assistancee." & vbNewLine & vbNewLine & _
                       "Error Details:" & vbNewLine & _
                       ex.ToString, MsgBoxStyle.OkOnly, "Copy Failure - Unable to Save the Application")

                lblStatus.Text = "Update Failure"

            End Try
        Else
            ' With no registry entry, an existing temp-folder database is used as it is, with no
            ' backup or copy. Otherwise the user only sees a message, and nothing is copied.
            If File.Exists("C:\XTemp\TowAdmin.mde") Then
                Exit Sub
            Else
                MsgBox("Unable to locate the previous database to import from. Please contact TALVETIA " & _
                       "for assistance.", MsgBoxStyle.OkOnly, "Database File Not Found")

            End If
        End If

    End Sub

    Private Sub ImportCleanUp()

        ' The table must be loaded before the trim, because Delete_tbl_DEFAULT_SETTINGS counts and
        ' removes the rows already bound.
        Load_tbl_DEFAULT_SETTINGS()
        Delete_tbl_DEFAULT_SETTINGS()

    End Sub

End Class
