' Two chained schema-upgrade routines for a database written in Jet/Access SQL (COUNTER, YESNO and
' #-delimited dates). Update_4_145_15 adds one column to tbl_PROPERTY, stamps the version row as
' 4.145.16, then calls Update_4_145_17. That routine creates three tables, adds columns to
' tbl_EMPLOYEE and tbl_IMPOUNDS, redefines four tbl_SECURITY columns, stamps 4.146.18 and calls
' Update_4_146_18. Each step has its own Try, so a failed step is written to the log and the chain
' goes on; later steps and the version stamp still run. Every DDL statement reuses
' DA_tbl_VERSIONS.SelectCommand by overwriting its CommandText, and progress text goes through
' AppendSB and is flushed by LocalLogGSB.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Updates"

    ''' <summary>
    ''' Reached only from Update_4_145_15 in this file, after the 4.145.16 stamp. It runs seven
    ''' schema steps and then a version stamp, in that order. No step checks whether an earlier one
    ''' succeeded, so a partial failure still ends with the version set to 4.146.18.
    ''' </summary>
    Private Sub Update_4_145_17()
        AppendSB("Updating Database: 4.145.17 to 4.146.18")
        LocalLogGSB()
        'Step 1 (V:4.146 B:18)
        Try
            AppendSB("Step 1 of 8")
            AppendSB("Create New...")
            LocalLogGSB()
            ' Every column is declared NOT NULL with no default. Until the ALTER statements below
            ' attach defaults, an insert that leaves out any column fails the NOT NULL rule.
            ' TEXT(39) holds the longest full IPv6 text form: 8 groups of 4 hex digits plus 7
            ' colons gives 32 + 7 = 39.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DLSCONFIG (DLSCONFIG_ID COUNTER PRIMARY KEY, DLSCONFIG_IP TEXT(39) NOT NULL, DLSCONFIG_HOST TEXT(25) NOT NULL, DLSCONFIG_PORT INT NOT NULL, DLSCONFIG_TIMEOUT INT NOT NULL, DLSCONFIG_USESOCKS YESNO NOT NULL, DLSCONFIG_skLEVEL TEXT(5) NOT NULL, DLSCONFIG_skSERVER TEXT(25) NOT NULL, DLSCONFIG_skPORT INT NOT NULL, DLSCONFIG_skUSER TEXT(25) NOT NULL, DLSCONFIG_skPASSWORD TEXT(25) NOT NULL, DLSCONFIG_USERNAME TEXT(255) NOT NULL, DLSCONFIG_CLIENTCODE TEXT(255) NOT NULL, DLSCONFIG_PASSWORD TEXT(255) NOT NULL, DLSCONFIG_SAVEPASS YESNO NOT NULL)"
            ' The same command object is reused for every statement. Setting CommandText replaces
            ' the previous SQL, so each statement must run before the next one is assigned.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Each default is attached by restating the column type with a DEFAULT clause. The
            ' doubled quotes in the VB string put a one-character "." literal into the SQL, so
            ' text columns default to "." while numbers default to 0 and YESNO columns default to
            ' FALSE. If the CREATE above failed, these statements are skipped, because they share
            ' its Try.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_IP TEXT(39) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_HOST TEXT(25) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_PORT INT DEFAULT 0" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_TIMEOUT INT DEFAULT 0" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_USESOCKS YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skLEVEL TEXT(5) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skSERVER TEXT(25) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skPORT INT DEFAULT 0" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skUSER TEXT(25) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skPASSWORD TEXT(25) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_USERNAME TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_CLIENTCODE TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_PASSWORD TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_SAVEPASS YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any exception in this block is logged with this fixed text, and its message and
            ' stack follow unless the table already exists. This includes a failed ALTER after
            ' the CREATE succeeded, where some columns may be left without a default.
            AppendSB("DBUEx: 4.145.17 (1) Table Already Exists")
            ' This is an ordinal, case-sensitive substring test on the provider's message text, so
            ' a message worded differently is treated as a real error. In a VB single-line If,
            ' both statements after Then belong to the condition: the Message and Stack lines are
            ' written together or not at all. LocalLogGSB below runs in both cases.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Step 2 (V:4.146 B:18)
        Try
            ' This catch block has no already-exists filter. On a rerun where the columns are
            ' already present, the full message and stack are logged even though the schema is in
            ' place.
            AppendSB("Step 2 of 8")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' Both ADDs and both defaults share one Try. If EMPLOYEE_TEXT_ENABLED already exists,
            ' the exception skips adding EMPLOYEE_TEXT_NUMBER and both default statements.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ADD COLUMN EMPLOYEE_TEXT_ENABLED YESNO NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ADD COLUMN EMPLOYEE_TEXT_NUMBER TEXT(50) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The defaults are set only after both ADD COLUMN statements succeed: FALSE for the
            ' flag and "." for the text number.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ALTER COLUMN EMPLOYEE_TEXT_ENABLED YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ALTER COLUMN EMPLOYEE_TEXT_NUMBER TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (2)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        'Step 3 (V:4.146 B:18)
        Try
            AppendSB("Step 3 of 8")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' Same shape as Step 2, but for tbl_IMPOUNDS. A failure on the first ADD skips
            ' RELEASE_ALIAS and both defaults.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN VEHICLE_ENGINE_NUMBER TEXT(50) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN RELEASE_ALIAS TEXT(255) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN VEHICLE_ENGINE_NUMBER TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN RELEASE_ALIAS TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (3)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        'Step 4 (V:4.146 B:18)
        Try
            AppendSB("Step 4 of 8")
            AppendSB("Create New...")
            LocalLogGSB()
            ' This is the largest new table. Its DATETIME columns get a fixed date literal as
            ' their default, its YESNO columns get FALSE, and CA_INVOICE_NUMBER gets ".". The
            ' statement order is the same as in Step 1: create, then attach defaults.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_CA (CA_ID COUNTER PRIMARY KEY, CA_INVOICE_NUMBER TEXT(50) NOT NULL, CA_INF1126_PRINT DATETIME NOT NULL, CA_INF1126_RETURN DATETIME NOT NULL, CA_STOP YESNO NOT NULL, CA_LSU_CONTACTED YESNO NOT NULL, CA_STOP_CLEARED DATETIME NOT NULL, CA_DMV_RECORD YESNO NOT NULL, CA_REG6xx_PRINT DATETIME NOT NULL, CA_LIEN_SALE_APPROVED YESNO NOT NULL, CA_LSA_DATE DATETIME NOT NULL, CA_ADVERTISE_DATE DATETIME NOT NULL, CA_OPPOSITION YESNO NOT NULL, CA_OPPOSITION_DATE DATETIME NOT NULL, CA_COURT_ACTION_FILED YESNO NOT NULL, CA_COURT_FILE_DATE DATETIME NOT NULL, CA_OPPOSITION_CLEARED YESNO NOT NULL, CA_OPP_CLEAR_DATE DATETIME NOT NULL, CA_OPP_CLEAR_RELEASE YESNO NOT NULL, CA_OPP_CLEAR_COURT YESNO NOT NULL, CA_OPP_CLEAR_CVC22851 YESNO NOT NULL, CA_OPP_REQUEST_LS YESNO NOT NULL, CA_OPP_REQUEST_LS_DATE DATETIME NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INVOICE_NUMBER TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The # delimiters are Jet's date-literal syntax. Day and month are both 1 here, so
            ' reading the literal as month/day or day/month gives the same date.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INF1126_PRINT DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INF1126_RETURN DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_STOP YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LSU_CONTACTED YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_STOP_CLEARED DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_DMV_RECORD YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_REG6xx_PRINT DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LIEN_SALE_APPROVED YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LSA_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_ADVERTISE_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_COURT_ACTION_FILED YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_COURT_FILE_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION_CLEARED YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_RELEASE YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_COURT YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_CVC22851 YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_REQUEST_LS YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_REQUEST_LS_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (4) Table Already Exists")
            ' Uses the same single-line If as Step 1. The "Table Already Exists" label is always
            ' written, even when the real cause was a failed ALTER after the CREATE succeeded.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Step 5 (V:4.146 B:18)
        Try
            AppendSB("Step 5 of 8")
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' This step only redefines existing tbl_SECURITY columns as TEXT(255) NOT NULL, and
            ' 255 is the largest TEXT size Jet allows. No defaults are attached here. The four
            ' statements share one Try, so if one fails, the columns after it are left unchanged.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_FIRST TEXT(255) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_LAST TEXT(255) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_ALIAS TEXT(255) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECURITY ALTER COLUMN SECURITY_PASSWORD TEXT(255) NOT NULL" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' With no CREATE in this step there is no already-exists case, so every failure is
            ' logged in full.
            AppendSB("DBUEx: 4.145.17 (5)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        'Step 6 (V:4.146 B:18)
        Try
            AppendSB("Step 6 of 8")
            AppendSB("Create New...")
            LocalLogGSB()
            ' The new task table uses the same create-then-default pattern. TASK_PRIORITY defaults
            ' to 0, so a row inserted without a priority gets 0 rather than failing the NOT NULL
            ' rule.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TASKS (TASK_ID COUNTER PRIMARY KEY, TASK_START_TIME DATETIME NOT NULL, TASK_END_TIME DATETIME NOT NULL, TASK_CREATED_BY TEXT(50) NOT NULL, TASK_ASSIGNED_TO TEXT(50) NOT NULL, TASK_LOCATION TEXT(100) NOT NULL, TASK_PRIORITY INT NOT NULL, TASK_SUBJECT TEXT(50) NOT NULL, TASK_DESCRIPTION TEXT(255) NOT NULL, TASK_TYPE TEXT(20) NOT NULL, TASK_COMPLETE YESNO NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Both time columns receive the same fixed date default. Because they do, the CREATE
            ' and these ALTERs must succeed together before inserts that omit times will work.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_START_TIME DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_END_TIME DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_CREATED_BY TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_ASSIGNED_TO TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_LOCATION TEXT(100) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_PRIORITY INT DEFAULT 0" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_SUBJECT TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_DESCRIPTION TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_TYPE TEXT(20) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_COMPLETE YESNO DEFAULT FALSE" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (6) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Step 7 (V:4.146 B:18)
        Try
            AppendSB("Step 7 of 8")
            AppendSB("Create New...")
            LocalLogGSB()
            ' TXTMSG_BODY1 and TXTMSG_BODY2 are separate TEXT(255) columns, because 255 is Jet's
            ' TEXT limit. TXTMSG_STATUS is an INT that defaults to 0 below.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TXTMSGS (TXTMSG_ID COUNTER PRIMARY KEY, TXTMSG_DATE DATETIME NOT NULL, TXTMSG_RECIPIENT TEXT(50) NOT NULL, TXTMSG_SUBJECT TEXT(50) NOT NULL, TXTMSG_BODY1 TEXT(255) NOT NULL, TXTMSG_BODY2 TEXT(255) NOT NULL, TXTMSG_STATUS INT NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_DATE DATETIME DEFAULT #1/1/1901#" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_RECIPIENT TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_SUBJECT TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_BODY1 TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_BODY2 TEXT(255) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_STATUS INT DEFAULT 0" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (7) Table Already Exists")
            ' Same filtered logging as Steps 1, 4 and 6. The label text is fixed, and the message
            ' and stack appear only when the provider text lacks "already exists".
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Step 8 (Set V:4.146 B:18)
        Try
            AppendSB("Step 8 of 8")
            ' The stamp uses UpdateCommand, not the SelectCommand used above, and assumes a single
            ' version row with VERSION_ID = 1. If no such row exists, the UPDATE affects 0 rows
            ' without raising an exception.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 18, VERSION_DB = 146 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            ' This line is reached whenever the UPDATE does not throw, so "Database Updated to
            ' 4.146.18" is logged even if zero rows matched or Steps 1 to 7 failed.
            AppendSB("Database Updated to 4.146.18") : LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.17 (Set DB Version)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        ' The next routine runs whether or not the stamp succeeded. Each upgrade calls the next
        ' directly, so each further upgrade in the chain adds another nested call.
        MyUpdateProgressBar("Update_4_146_18")
        Update_4_146_18()
    End Sub

    ''' <summary>
    ''' Despite its name, this routine moves the database from 4.145.15 to 4.145.16 and then hands
    ''' off to Update_4_145_17. In the same run, the 4.145.16 stamp is therefore overwritten by the
    ''' 4.146.18 stamp if Step 8 there succeeds.
    ''' </summary>
    Private Sub Update_4_145_15()
        AppendSB("Updating Database: 4.145.15 to 4.145.16")
        LocalLogGSB()
        'Step 1 (V:4.145 B:16)
        Try
            AppendSB("Step 1 of 2")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' The ADD COLUMN and its default share one Try. If PROPERTY_COMPANY already exists,
            ' the exception skips the default, and the whole message is logged because there is no
            ' already-exists filter.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ADD COLUMN PROPERTY_COMPANY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default for the new column is the one-character "." text, matching the text
            ' defaults used by the other steps.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_COMPANY TEXT(50) DEFAULT "".""" : DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.15 (1)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        'Step 2 (Set V:4.145 B:16)
        Try
            AppendSB("Step 2 of 2")
            ' This sets the build to 16 on the single version row VERSION_ID = 1, leaving the DB
            ' number at 145. As in Update_4_145_17, zero matching rows raises no exception.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 16, VERSION_DB = 145 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.145.16") : LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.145.15 (Set DB Version)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        ' Control passes on even if Step 1 or the stamp failed. Update_4_145_17 then runs its own
        ' steps against whatever schema this routine left behind.
        MyUpdateProgressBar("Update_4_145_17")
        Update_4_145_17()
    End Sub

#End Region

#End Region

End Class
