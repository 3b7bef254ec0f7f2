Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region " DB Updates "

    ''' <summary>
    ''' Moves the database from 4.164.37 to 4.165.38, then calls Update_4_165_38 so the remaining
    ''' upgrades run in order. Each step sits in its own Try, so a failing step is only logged and
    ''' the following steps still run.
    ''' </summary>
    Private Sub Update_4_164_37()       'Update DB from 4_164_37 to 4_165_38

        AppendSB("Updating Database: 4.164.37 to 4.165.38")
        LocalLogGSB()

        Try
            AppendSB("Step 1 of 3")             '4.165.38                                     14NOV2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' If an ADD fails, for example because the column already exists, the rest of this Try
            ' is skipped, including the defaults below.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN SECURITY_PWD_RESET INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN SECURITY_PWD_LIMIT_TIME INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN SECURITY_PWD_LIMIT_QTY INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' A default applies to rows inserted after it is set.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN SECURITY_PWD_RESET INT DEFAULT 90"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN SECURITY_PWD_LIMIT_TIME INT DEFAULT 360"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN SECURITY_PWD_LIMIT_QTY INT DEFAULT 4"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.164.37 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 3")             '4.165.38                                     14NOV2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ADD COLUMN SECURITY_EXPIRATION TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default is fixed when the upgrade runs: the date text passed through
            ' SecurityEncryptText three times. It sits inside a double-quoted SQL literal, so the
            ' encrypted text must not contain a double quote or the statement breaks.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_EXPIRATION TEXT(255) DEFAULT """ & SecurityEncryptText(SecurityEncryptText(SecurityEncryptText("1/1/2101"))) & """"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.164.37 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Runs whatever happened in steps 1 and 2. Their errors are only logged, so the version is
        ' recorded either way.
        Try
            AppendSB("Step 3 of 3")
            ' The version lives in the tbl_VERSIONS row with VERSION_ID = 1. If that row is
            ' missing, nothing is updated, no error is raised, and the log still reports the
            ' update.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 38, VERSION_DB = 165 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.165.38")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.164.37 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_165_38")

        ' Each upgrade ends by calling the next one, so starting at the oldest applicable method
        ' carries the database to the latest version.
        Update_4_165_38()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.163.36 to 4.164.37, then continues with Update_4_164_37.
    ''' </summary>
    Private Sub Update_4_163_36()       'Update DB from 4_163_36 to 4_164_37

        AppendSB("Updating Database: 4.163.36 to 4.164.37")
        LocalLogGSB()

        Try
            AppendSB("Step 1 of 2")             '4.164.37                                     03OCT2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_COLLECTION_AMOUNT CURRENCY NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Sets the default only after the ADD above succeeded in the same Try.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_COLLECTION_AMOUNT CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.163.36 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 1 of 2")
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 37, VERSION_DB = 164 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.164.37")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.163.36 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' The progress label names the upgrade about to run.
        MyUpdateProgressBar("Update_4_164_37")

        Update_4_164_37()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.162.35 to 4.163.36, then continues with Update_4_163_36.
    ''' </summary>
    Private Sub Update_4_162_35()

        AppendSB("Updating Database: 4.162.35 to 4.163.36")
        LocalLogGSB()

        Try
            AppendSB("Step 1 of 3")             '4.163.36                                     02SEP2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_TOW_METHOD TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_RECEIPT_COMMENT TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_TOW_METHOD TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_RECEIPT_COMMENT TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.162.35 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 3")             '4.163.36                                     02SEP2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' This is a separate Try from step 1, so a failure on tbl_RC_DATA does not stop this
            ' column from being added.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ADD COLUMN DEFAULT_PROXY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_PROXY TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.162.35 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 3 of 3")             '4.163.36                                     02SEP2024
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 36, VERSION_DB = 163 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.163.36")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.162.35 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_163_36")

        Update_4_163_36()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.161.34 to 4.162.35 and adds the tracking column VERSION_4_162_35,
    ''' then continues with Update_4_162_35.
    ''' </summary>
    Private Sub Update_4_161_34()

        AppendSB("Updating Database: 4.161.34 to 4.162.35")
        LocalLogGSB()

        ' True only when this run added VERSION_4_162_35 to tbl_VERSIONS.
        Dim bLimited As Boolean = False

        Try
            AppendSB("Step 1 of 4")             '4.162.35                                     05AUG2024
            AppendSB("Create New...")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ADD COLUMN SECLOG_DID TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ADD COLUMN SECLOG_TID TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_DID TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_TID TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.162.35 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try


        Try                                     'Update to Database                           05AUG2024
            AppendSB("Test existence of VERSION_4_162_35")
            ' An existence probe: the SELECT fails if the column is missing, and only that failure
            ' leads to adding it below.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "SELECT VERSION_4_162_35 FROM tbl_VERSIONS WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            '                               SUCCESS, SO WE DON'T NEED TO ADD IT !
            bLimited = False
        Catch ex As Exception
            Try
                AppendSB("Step 2 of 4")             '4.162.35                                     05AUG2024
                AppendSB("Create New...")
                AppendSB("Create Additions...")
                LocalLogGSB()
                ' Reached only from the failed probe, so the column is added at most once.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ADD COLUMN VERSION_4_162_35 DATETIME NOT NULL"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_4_162_35 DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                '                               FAILURE, SO WE GOT TO ADD IT !
                bLimited = True
            Catch ex2 As Exception
                AppendSB("DBUEx: 4.162.35 (2)")
                AppendSB("Message: " & ex2.Message)
                AppendSB("Stack: " & ex2.StackTrace)
                LocalLogGSB()
            End Try
        End Try

        Try
            AppendSB("Step 3 of 4")             '4.162.35                                     05AUG2024
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' tbl_NOTES is created in Update_4_160_33, which runs before this method in the chain.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ADD COLUMN NOTES_TYPE TEXT(20) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ALTER COLUMN NOTES_TYPE TEXT(20) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.162.35 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 4 of 4")             '4.162.35                                     05AUG2024
            ' The upgrade time is written only on the run that created VERSION_4_162_35. A
            ' database that already had the column keeps its stored value.
            If bLimited = True Then
                ' The timestamp is written in month-first invariant format and is wrapped in # as
                ' an Access date literal.
                DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 35, VERSION_DB = 162, VERSION_4_162_35 = #" & Now.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "# WHERE (VERSION_ID = 1)"
            Else
                DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 35, VERSION_DB = 162 WHERE (VERSION_ID = 1)"
            End If
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.162.35")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.161.34 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_162_35")

        Update_4_162_35()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.160.33 to 4.161.34, then continues with Update_4_161_34.
    ''' </summary>
    Private Sub Update_4_160_33()

        AppendSB("Updating Database: 4.160.33 to 4.161.34")
        LocalLogGSB()

        Try
            AppendSB("Step 1 of 5")             '4.161.34                                     02JUL2024
            ' Both columns are added before their defaults. A failure on the first ADD skips the
            ' second ADD and both defaults.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ADD COLUMN SECLOG_TABLE TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ADD COLUMN SECLOG_ROWID TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_TABLE TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_ROWID TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.160.33 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 5")             '4.161.34                                     02JUL2024
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_COLLECTION_DATE DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_COLLECTION_READY YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_COLLECTION_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_COLLECTION_READY YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.160.33 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 3 of 5")             '4.161.34                                     02JUL2024
            AppendSB("Create New...")
            LocalLogGSB()
            ' If tbl_NOTES already exists, CREATE fails and the defaults below are not applied in
            ' this run.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_NOTES (NOTES_ID COUNTER PRIMARY KEY, NOTES_INVOICE TEXT(50) NOT NULL, NOTES_DATE DATETIME NOT NULL, NOTES_ALIAS TEXT(50) NOT NULL, NOTES_COMMENTS TEXT(255) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Defaults are set in separate statements after CREATE TABLE, one per column.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ALTER COLUMN NOTES_INVOICE TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ALTER COLUMN NOTES_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ALTER COLUMN NOTES_ALIAS TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_NOTES ALTER COLUMN NOTES_COMMENTS TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure in this step is logged with this text, including failures while setting
            ' the defaults.
            AppendSB("DBUEx: 4.160.33 (3) Table Already Exists")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 4 of 5")             '4.161.34                                     02JUL2024
            ' This step does not depend on steps 1 to 3 having succeeded.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ADD COLUMN SECURITY_ADVANCED YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ADD COLUMN SECURITY_LEVEL TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_ADVANCED YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_LEVEL TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.160.33 (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 5 of 5")             '4.161.34                                     02JUL2024
            ' Written even if steps 1 to 4 failed. Their errors appear only in the log.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 34, VERSION_DB = 161 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.161.34")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.160.33 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Passes the name of the next upgrade before it is called.
        MyUpdateProgressBar("Update_4_161_34")

        Update_4_161_34()

    End Sub


#End Region


End Class
