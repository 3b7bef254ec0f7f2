Partial Public Class BackupDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the folder of the last backup (the BackupFileLoc registry value that RestoreDB reads),
    ''' or TAFiles\BACKUP when there is none yet.
    ''' </summary>
    Private Sub BackupDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True for the whole load and is cleared at the end even after an
        ' error, because the Catch does not leave the Sub.
        SubFormLoading = True
        Try
            ' The key is per company and opened read-only. A missing key or a missing
            ' BackupFileLoc value both fall through to the default folder.
            Dim objRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\TALVETIA\TowAdmin\" & CompanyName1 & CompanyName2, False)
            If objRegKey IsNot Nothing AndAlso objRegKey.GetValue("BackupFileLoc") IsNot Nothing Then
                BAKtxtBackupLoc.Text = CStr(objRegKey.GetValue("BackupFileLoc"))
                BAKlblLastBackup.Text = "Last backup: " & CStr(objRegKey.GetValue("BackupFileName"))
            Else
                ' The trailing backslash is trimmed so the box shows the folder in the same form
                ' the Start button stores.
                BAKtxtBackupLoc.Text = TAFiles(True, "BACKUP", "", True).TrimEnd("\"c)
                BAKlblLastBackup.Text = "No backup DB found"
            End If
            If objRegKey IsNot Nothing Then objRegKey.Close()
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": Load")
            AppendSB("Message: " & ex.Message)
            LogGSB()
        End Try
        SubFormLoading = False
    End Sub

    Private Sub BAKbtnLocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAKbtnLocate.Click
        Dim objFBrowser As New FolderBrowserDialog
        objFBrowser.ShowNewFolderButton = True
        objFBrowser.Description = "Locate Backup Directory"
        ' The browser opens on the folder currently shown.
        objFBrowser.SelectedPath = BAKtxtBackupLoc.Text
        If objFBrowser.ShowDialog(Me) = DialogResult.OK Then
            BAKtxtBackupLoc.Text = objFBrowser.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Copies TowAdmin.mde to TowAdmin_yyMMddHHmmss.mde in the chosen folder and records it as the
    ''' last known backup for RestoreDB. The automatic backup folder is refused: its files are
    ''' deleted.
    ''' </summary>
    Private Sub BAKbtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAKbtnStart.Click
        Dim strFolder As String = BAKtxtBackupLoc.Text.TrimEnd("\"c)
        ' The trimmed folder gets exactly one backslash back before it is compared, so "X" and
        ' "X\" in the box both match the automatic backup path.
        If strFolder & "\" = TAFiles(True, "BACKUP\AUTO", "", True) Then
            MsgBox("This directory is restricted - manual backups in this directory will be deleted! Please choose another backup location.", , "Directory Restricted")
            Exit Sub
        End If
        ' The twelve-digit stamp runs down to the second. A second backup in the same second gets
        ' the same name, and File.Copy without overwrite then throws, which the Catch reports.
        Dim strFileName As String = "TowAdmin_" & Format(Now, "yyMMddHHmmss") & ".mde"
        Try
            ' CreateDirectory also creates any missing parent folders.
            If Not System.IO.Directory.Exists(strFolder) Then System.IO.Directory.CreateDirectory(strFolder)
            System.IO.File.Copy(DBLocation & "\TowAdmin.mde", strFolder & "\" & strFileName)
            ' The registry is written only after the copy succeeds, so a failed copy leaves the
            ' recorded last backup unchanged. CreateSubKey opens the key for writing and creates
            ' it if it is absent.
            Dim objRegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\TALVETIA\TowAdmin\" & CompanyName1 & CompanyName2)
            objRegKey.SetValue("BackupFileLoc", strFolder)
            objRegKey.SetValue("BackupFileName", strFileName)
            objRegKey.Close()
            AppendSB("Backup Database: " & strFolder & "\" & strFileName)
            LogGSB()
            BAKlblLastBackup.Text = "Last backup: " & strFileName
            MsgBox("Backup Complete!", , "Backup Database")
        Catch ex As Exception
            ' Any failure, whether in folder creation, copy or registry write, is logged and
            ' shown, and the label keeps its old text.
            AppendSB(Me.Name.ToString & ": BAK Start")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            MsgBox("Unable to back up the database:" & vbCrLf & vbCrLf & ex.Message, , "Backup DB Failed")
        End Try
    End Sub

    Private Sub BAKbtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAKbtnClose.Click
        Me.Close()
    End Sub

End Class
