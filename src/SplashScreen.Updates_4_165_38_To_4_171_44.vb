' Upgrades the schema of an OleDb database (Jet SQL dialect: YESNO, TEXT(n), #date# literals)
' through a chain of private steps, one per version. Each step runs its DDL through
' DA_tbl_VERSIONS.SelectCommand and its data changes through DA_tbl_VERSIONS.UpdateCommand, then
' rewrites the single tbl_VERSIONS row, logging progress with TowAdminGlobal.AppendSB and
' LocalLogGSB. Each step ends by calling the next one, so calling Update_4_165_38 runs the whole
' chain down to Update_4_171_44. Every Try block catches and logs its own exception and carries
' on, so a failed step does not stop later steps, the version stamp or the rest of the chain.
Imports System.Data.OleDb

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "VERSION UPDATES"


    Private Sub Update_4_xxx_x()

    End Sub

#Region "4.17x.xx"

    ''' <summary>
    ''' Last link in the chain: it calls no further update, so a new version step must be called
    ''' from the end of this method. It widens PAYMENT_CHECK_NUMBER in both payment tables and then
    ''' stamps the version row.
    ''' </summary>
    Private Sub Update_4_171_44()
        TowAdminGlobal.AppendSB("Updating Database: 4.171.44 to 4.172.45")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 2")

            'Modify Columns
            TowAdminGlobal.AppendSB("Alter Column Attributes...")
            LocalLogGSB()
            ' Chr(34) wraps the period in double quotes, so the command text ends in DEFAULT "."
            ' and gives new rows a one-character string default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_IMPOUND ALTER COLUMN PAYMENT_CHECK_NUMBER TEXT(50) DEFAULT " & Chr(34) & "." & Chr(34)
            ' ExecuteNonQuery needs the command's connection to be open already; otherwise it
            ' throws, and the Catch below only logs the error.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Shares a Try with the previous statement, so if the impound table fails, the
            ' transport table is not altered either.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_TRANSPORT ALTER COLUMN PAYMENT_CHECK_NUMBER TEXT(50) DEFAULT " & Chr(34) & "." & Chr(34)
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.171.44 ()")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")
            ' The row with VERSION_ID = 1 holds the database version; VERSION_DB 172 and
            ' VERSION_BUILD 45 together read as 4.172.45 in the log, and the leading 4 is never
            ' written to the table.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 45, VERSION_DB = 172 WHERE (VERSION_ID = 1)"
            ' Runs in its own Try, so the version is stamped even when step 1 failed and was only
            ' logged.
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.172.45")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.171.44 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a yes/no column to tbl_SECLOG, gives it a default, stamps 4.171.44 and then hands
    ''' control to Update_4_171_44.
    ''' </summary>
    Private Sub Update_4_170_43()
        TowAdminGlobal.AppendSB("Updating Database: 4.170.43 to 4.171.44")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 2")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' If the column already exists, this throws and the Catch skips the default below,
            ' because both statements share one Try.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ADD COLUMN SECLOG_CLEAR YESNO"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default is set by a separate ALTER COLUMN after the column exists; it only
            ' affects rows inserted afterwards.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_CLEAR YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.170.43 ()")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 44, VERSION_DB = 171 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.171.44")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.170.43 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' The progress bar is told the name of the step that is about to run, before the call that
        ' runs it.
        MyUpdateProgressBar("Update_4_171_44")
        Update_4_171_44()
    End Sub

    ''' <summary>
    ''' Widens two text columns, adds an inventory id column, resets help and web flags on every
    ''' row, stamps 4.170.43 and calls Update_4_170_43.
    ''' </summary>
    Private Sub Update_4_169_42()
        TowAdminGlobal.AppendSB("Updating Database: 4.169.42 to 4.170.43")
        LocalLogGSB()
        Try
            TowAdminGlobal.AppendSB("Step 1 of 4")
            ' Widens WS_TOWWEB_MEMBER_ID to 50 characters; Update_4_167_40 had earlier set it to
            ' TEXT(25) NOT NULL.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER_ID TEXT(50) DEFAULT " & Chr(34) & "." & Chr(34)
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_AUCTION_ID TEXT(50) DEFAULT " & Chr(34) & "." & Chr(34)
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Unlike the other additions, this one adds the column and its default in a single
            ' statement.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ADD COLUMN WS_AUCTION_HISTORY_INVENTORY_ID TEXT(50) DEFAULT " & Chr(34) & "." & Chr(34)
            ' All three statements share one Try, so a failure in the first skips the other two.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.169.42 (ALTER TABLE tbl_WS_TOWWEB)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 4")
            ' No WHERE clause, so SHOW_HELP becomes FALSE on every row of tbl_DB_PARAMETERS.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_DB_PARAMETERS SET SHOW_HELP = FALSE"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.169.42 (UPDATE TABLE tbl_DB_PARAMETERS)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 3 of 4")
            ' Also has no WHERE clause, so every tbl_WS_TOWWEB row loses both flags.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_WS_TOWWEB SET WS_TOWWEB_AUCTION_ACTIVE = FALSE, WS_TOWWEB_MEMBER = FALSE"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.169.42 (UPDATE TABLE tbl_DB_PARAMETERS)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 4 of 4")
            ' Runs regardless of how steps 1 to 3 ended, since each of them swallows its own
            ' exception.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 43, VERSION_DB = 170 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.170.43")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.169.42 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_170_43")    'Update Progress Bar
        Update_4_170_43()
    End Sub

    ''' <summary>
    ''' Makes no schema change: it only stamps 4.169.42 and moves on to Update_4_169_42.
    ''' </summary>
    Private Sub Update_4_168_41()
        TowAdminGlobal.AppendSB("Updating Database: 4.168.41 to 4.169.42")
        LocalLogGSB()
        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 42, VERSION_DB = 169 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.169.42")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.168.41 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_169_42")    'Update Progress Bar
        Update_4_169_42()
    End Sub

    ''' <summary>
    ''' Adds last-updated timestamps and integer id columns across several tables, reshapes
    ''' tbl_WS_TOWWEB, stamps 4.168.41 and calls Update_4_168_41. Each addition has its own Try, so
    ''' one existing or failing column does not block the others.
    ''' </summary>
    Private Sub Update_4_167_40()
        TowAdminGlobal.AppendSB("Updating Database: 4.167.40 to 4.168.41")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' The column is added as NOT NULL with no default in this statement; its default is
            ' attached by the next ALTER COLUMN.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN DISPATCH_LAST_UPDATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            ' Sets the Jet date literal #1/1/1901# as the default for rows inserted after this
            ' point.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN DISPATCH_LAST_UPDATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Same add-then-default pattern as tbl_DISPATCH above, applied to tbl_IMPOUNDS.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN IMPOUND_LAST_UPDATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN IMPOUND_LAST_UPDATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 3 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Same pattern for tbl_TRANSPORTS; each table gets its own LAST_UPDATED column name.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN TRANS_LAST_UPDATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN TRANS_LAST_UPDATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (3)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 4 of 13")

            'Remove Column
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Drops the column outright, so any data in WS_TOWWEB_SYNC_ACTIVE is lost; on a rerun
            ' the column is gone, so this throws and is only logged.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB DROP COLUMN WS_TOWWEB_SYNC_ACTIVE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (4)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 5 of 13")

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            ' Two statements are used: the first sets the length and NOT NULL, the second attaches
            ' the "." default. The column is widened again later in Update_4_169_42.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER_ID TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER_ID TEXT(25) DEFAULT " & Chr(34) & "." & Chr(34)
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (4)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 6 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Integer id columns in this and the next steps follow one pattern: add as INT NOT
            ' NULL, then set DEFAULT 0.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN TDCOM_CALL_ID INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN TDCOM_CALL_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 7 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN TDCOM_LOGISTICS_ID INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN TDCOM_LOGISTICS_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 8 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN TDCOM_INVENTORY_CALL_ID INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN TDCOM_INVENTORY_CALL_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 9 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' YESNO column with default FALSE, added the same way as the integer columns.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN IS_PAID YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN IS_PAID YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 10 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ADD COLUMN EMPLOYEE_TDCOM_ID INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ALTER COLUMN EMPLOYEE_TDCOM_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 11 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRUCK ADD COLUMN TRUCK_TDCOM_ID INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRUCK ALTER COLUMN TRUCK_TDCOM_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 12 of 13")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Added in the same method that dropped WS_TOWWEB_SYNC_ACTIVE in step 4, with the same
            ' 1/1/1901 default as the other date columns.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ADD COLUMN WS_TOWWEB_LAST_SYNC DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Set Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_LAST_SYNC DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (4)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 13 of 13")
            ' Stamps 4.168.41 (DB 168, build 41) even if any of steps 1 to 12 failed.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 41, VERSION_DB = 168 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.168.41")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.167.40 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Again the progress bar is updated before the next step runs, which is the order used by
        ' every method except Update_4_166_39.
        MyUpdateProgressBar("Update_4_168_41")    'Update Progress Bar
        Update_4_168_41()
    End Sub

#End Region

#Region "4.16x.xx"

    ''' <summary>
    ''' Makes no schema change and writes no start message. It stamps 4.167.40 and then runs
    ''' Update_4_167_40.
    ''' </summary>
    Private Sub Update_4_166_39()
        Try
            TowAdminGlobal.AppendSB("Step 1 of 1")
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 40, VERSION_DB = 167 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.167.40")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.166.39 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' The next update is called before the progress bar is updated, so the bar only receives
        ' this name after the whole rest of the chain has returned.
        Update_4_167_40()    'Update Database

        MyUpdateProgressBar("Update_4_167_40")    'Update Progress Bar

    End Sub

    ''' <summary>
    ''' Entry point of this chain: it adds two password-policy columns to tbl_COMPANY_INFO, stamps
    ''' 4.166.39 and calls Update_4_166_39, which carries on to the end of the chain.
    ''' </summary>
    Private Sub Update_4_165_38()
        TowAdminGlobal.AppendSB("Updating Database: 4.165.38 to 4.166.39")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 3")

            'Create Additions
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Both columns are added first, and their defaults are set afterwards in the same Try.
            ' A failure on either ADD therefore skips both defaults.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN SECURITY_PWD_MINIMUM INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN SECURITY_PWD_STRONG YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            'Modify Attribs
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' New rows get a minimum of 6 and FALSE for the strong flag; rows that already exist
            ' are not touched by a DEFAULT change.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN SECURITY_PWD_MINIMUM INT DEFAULT 6"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN SECURITY_PWD_STRONG YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.165.38 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try


        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")
            ' Stamps DB 166 and build 39, which are logged as 4.166.39.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 39, VERSION_DB = 166 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.166.39")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.165.38 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Passes the name of the next step to the progress bar before calling it, as most steps
        ' do.
        MyUpdateProgressBar("Update_4_166_39")    'Update Progress Bar
        Update_4_166_39()
    End Sub

#End Region

#End Region

End Class
