' Upgrades the database schema from 4.147.19 to 4.148.20 as one link in a chain of version
' upgrades run from the splash screen. It runs seven numbered steps, each in its own Try block, so
' a failure is logged and the next step still runs. Every DDL statement goes through one shared
' command object, DA_tbl_VERSIONS.SelectCommand, whose CommandText is overwritten before each
' ExecuteNonQuery. Only the version write uses UpdateCommand. Once the steps finish, control
' passes straight to Update_4_148_20, so the order of calls is fixed by the chain itself.
Imports System.Data.OleDb

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Parts [Version]"

    ''' <summary>
    ''' Adds one column to tbl_DLSCONFIG, creates four tables, adds two columns to tbl_TASKS, then
    ''' records the new version and calls the next upgrade. No step checks whether an earlier step
    ''' succeeded. The version row is written whatever happened before it, so a rerun cannot rely on
    ''' the version number to tell which steps were applied.
    ''' </summary>
    Private Sub Update_4_147_19()

        ' The header names both the source and the target version, so the log shows which link in
        ' the chain was running if it stops here.
        AppendSB("Updating Database: 4.147.19 to 4.148.20")
        LocalLogGSB()

#Region "Step 1 of 7"

        ' Step 1 adds a yes/no column and then gives it a default in a second statement. If the
        ' ADD throws, for example because the column is already there, the default statement is
        ' skipped as well.
        Try
            AppendSB("Step 1 of 7")
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ADD COLUMN DLSCONFIG_LIVEOK YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default is set in its own ALTER COLUMN statement after the column exists, rather
            ' than in the ADD COLUMN statement.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_LIVEOK YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' The number in parentheses is the step number, so a logged exception can be traced
            ' back to the Try block that raised it.
            AppendSB("DBUEx: 4.147.19 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region " Step 2 of 6 "
        ' Step 2 creates tbl_PRINT_MGR and then sets a default on each of its non-key columns. If
        ' CREATE TABLE fails, control jumps to the Catch, and none of the default statements run.
        Try
            AppendSB("Step 2 of 6")
            AppendSB("Create New...")
            LocalLogGSB()
            ' The COUNTER key column numbers itself, so it gets no default in the statements
            ' below.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_MGR (PRINT_MGR_ID COUNTER PRIMARY KEY, PRINT_MGR_INVOICE TEXT(50) NOT NULL, PRINT_MGR_REPORT TEXT(50) NOT NULL, PRINT_MGR_QTY INT NOT NULL, PRINT_MGR_STATUS INT NOT NULL, PRINT_MGR_DATE DATETIME NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The VB literal doubles its quotes. ...DEFAULT "".""" therefore sends DEFAULT "." to
            ' the database, which makes a single dot the default for this text column.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_INVOICE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_REPORT TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_QTY INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_STATUS INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' #1/1/1901# is a date literal in Jet SQL syntax. The same date serves as the default
            ' for every DATETIME column this method creates or adds.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' This Catch logs ex.Message and ex.StackTrace, like steps 1, 6 and 7, unless the
            ' table already exists.
            AppendSB("DBUEx: 4.147.19 (2) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region "Step 3 of 7"

        ' Step 3 creates tbl_QB_HISTORY and follows the same create-then-default pattern and the
        ' same Catch filter as step 2.
        Try
            AppendSB("Step 3 of 7")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_HISTORY (QB_HISTORY_ID COUNTER PRIMARY KEY, QB_HISTORY_TYPE TEXT(50) NOT NULL, QB_HISTORY_INVOICE TEXT(50) NOT NULL, QB_HISTORY_PAYMENT_ID INT NOT NULL, QB_HISTORY_TRANS_DATE DATETIME NOT NULL, QB_HISTORY_ALIAS TEXT(255) NOT NULL, QB_HISTORY_STATUS INT NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_TYPE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_INVOICE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_PAYMENT_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_TRANS_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' This column is TEXT(255), unlike the other text columns of this table, and its
            ' default statement repeats that width.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_ALIAS TEXT(255) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_STATUS INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' This header line is logged for any exception in the step, whether or not the table
            ' already existed. Only the message and stack lines depend on the "already exists"
            ' check.
            AppendSB("DBUEx: 4.147.19 (3) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region "Step 4 of 7"

        ' Step 4 creates tbl_QB_PARAMETERS with 19 columns and then runs 18 default statements,
        ' one for every column except the COUNTER key.
        Try
            AppendSB("Step 4 of 7")
            AppendSB("Create New...")
            LocalLogGSB()
            ' Each ALTER below restates the column's type and width (TEXT(50), TEXT(100) or
            ' YESNO). When a width changes here, it has to change in the matching ALTER as well.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_PARAMETERS (QB_ID COUNTER PRIMARY KEY, QB_EXPORT_LOC TEXT(100) NOT NULL, QB_IMPORT_LOC TEXT(100) NOT NULL, QB_DEFAULT_ACCOUNT TEXT(50) NOT NULL, QB_DEFAULT_TAX_ACCOUNT TEXT(50) NOT NULL, QB_DEFAULT_IMP_CUST TEXT(100) NOT NULL, QB_DEFAULT_TRN_CUST TEXT(100) NOT NULL, QB_DEFAULT_ITEM_BASE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_BASE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_STORAGE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_STORAGE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_MILEAGE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_MILEAGE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_MISC_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_MISC_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_TAX_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_TAX_DESC TEXT(100) NOT NULL, QB_SHOW_DISCLAIMER YESNO NOT NULL, QB_INVOICE_OVERLAP YESNO NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_EXPORT_LOC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_IMPORT_LOC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ACCOUNT TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_TAX_ACCOUNT TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_IMP_CUST TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_TRN_CUST TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_BASE_NAME TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_BASE_DESC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_STORAGE_NAME TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_STORAGE_DESC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_MILEAGE_NAME TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_MILEAGE_DESC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_MISC_NAME TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_MISC_DESC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_TAX_NAME TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_DEFAULT_ITEM_TAX_DESC TEXT(100) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The two yes/no columns default to FALSE. Every text column in this table defaults to
            ' ".".
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_SHOW_DISCLAIMER YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_INVOICE_OVERLAP YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.147.19 (4) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region "Step 5 of 7"

        ' Step 5 creates tbl_QB_PPE in the same way as the earlier table steps, and its Catch uses
        ' the same "already exists" filter.
        Try
            AppendSB("Step 5 of 7")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_PPE (QB_PPE_ID COUNTER PRIMARY KEY, QB_PPE_TYPE TEXT(50) NOT NULL, QB_PPE_INVOICE TEXT(50) NOT NULL, QB_PPE_PAYMENT_ID INT NOT NULL, QB_PPE_STATUS INT NOT NULL, QB_PPE_AMOUNT CURRENCY NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_TYPE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_INVOICE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_PAYMENT_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_STATUS INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The CURRENCY column takes a numeric default of 0, like the INT columns.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_AMOUNT CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.147.19 (5) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region "Step 6 of 7"

        ' Step 6 adds two columns to tbl_TASKS. If the first ADD throws, for example because the
        ' column already exists, the second ADD and both default statements are skipped.
        Try
            AppendSB("Step 6 of 7")
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ADD COLUMN TASK_REMINDER YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ADD COLUMN TASK_REMINDER_TIME DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The defaults are set only after both ADD COLUMN statements have run, so that both
            ' columns exist when these ALTERs execute.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_REMINDER YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_REMINDER_TIME DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' Unlike steps 2 to 5, this Catch always logs the message and the stack trace.
            AppendSB("DBUEx: 4.147.19 (6)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

#Region " Step 7 of 7 "

        ' Step 7 runs even if any earlier step failed.
        Try
            AppendSB("Step 7 of 7")

            ' VERSION_DB moves from 147 to 148 and VERSION_BUILD from 19 to 20, which matches
            ' "4.148.20" in the message below. The leading 4 is not written by this statement.
            ' Only the row with VERSION_ID = 1 is changed.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 20, VERSION_DB = 148 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()

            AppendSB("Database Updated to 4.148.20")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.147.19 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

#End Region

        ' The progress bar is labelled with the next upgrade's name before that upgrade runs.
        ' Calling Update_4_148_20 directly continues the chain, so one call can apply several
        ' upgrades in a row.
        MyUpdateProgressBar("Update_4_148_20")
        Update_4_148_20()

    End Sub

#End Region

End Class
