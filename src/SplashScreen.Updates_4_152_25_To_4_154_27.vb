Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.FileIO
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Update Code"

    ''' <summary>
    ''' Moves the database from 4.154.27 to 4.155.28 and then calls Update_4_155_28. Each step has
    ''' its own Try, so a failed step is logged and the remaining steps, including the version write
    ''' in step 7, still run.
    ''' </summary>
    Private Sub Update_4_154_27()

        AppendSB("Updating Database: 4.154.27 to 4.155.28")
        LocalLogGSB()

        '-----------------------------------------------
        ' 4.154.27 To 4.155.28
        '-----------------------------------------------
        'Default Settings Home - Suppress Alert Box
        'Lien Process - Impounds
        '-----------------------------------------------
        'tbl_DEFAULT_SETTINGS
        '	General
        '		+NEW:DEFAULT_SUPPRESS_ALERT BOOLEAN DEFAULT FALSE NOT NULL
        'tbl_LIEN_IN
        '	+NEW:IN_ID COUNTER PRIMARY KEY
        '	+NEW:IN_INVOICE_NUMBER VARCHAR (50) DEFAULT "." NOT NULL
        '	+NEW:IN_BMV_OWNER_INFO_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_BMV_RESPONSE_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_OWNER_NOTIFY_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_AUCTION_NOTIFY_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_NO_IN_RECORD BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_SEARCH_OTHER BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_SEARCH_OTHER_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_NO_OTHER_RECORD BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_PUB_AFFIDAVIT BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_PUB_AFFIDAVIT_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_POLICE_CHECK BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_POLICE_CHECK_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '-----------------------------------------------
        '-----------------------------------------------

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        '-----------------------------------------------
        'tbl_DEFAULT_SETTINGS
        '	General
        '		+NEW:DEFAULT_SUPPRESS_ALERT BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 1 of 7")

            AppendSB("Create Additions...")
            LocalLogGSB()
            ' The column is added first and its default is set by a separate ALTER COLUMN once the
            ' column exists. If the ADD throws, for example because the column exists from an
            ' earlier run, the default statement is skipped as well.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ADD COLUMN DEFAULT_SUPPRESS_ALERT YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' ALTER COLUMN restates the type. It must stay YESNO, matching the ADD, or the column
            ' type changes along with the default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_SUPPRESS_ALERT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.154.27 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
        End Try

        '-----------------------------------------------
        'Project Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_IMPOUNDS
        '	+NEW:JUNK BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 2 of 7")

            AppendSB("Create Additions...")
            LocalLogGSB()
            ' This step and step 3 add the same JUNK column to tbl_IMPOUNDS and
            ' tbl_TEMPLATE_IMPOUNDS.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN JUNK YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN JUNK YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_TEMPLATE_IMPOUNDS
        '	+NEW:JUNK BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 3 of 7")

            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN JUNK YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN JUNK YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_LIEN_IN
        '	+NEW:IN_ID COUNTER PRIMARY KEY
        '	+NEW:IN_INVOICE_NUMBER VARCHAR (50) DEFAULT "." NOT NULL
        '	+NEW:IN_BMV_OWNER_INFO_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_BMV_RESPONSE_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_OWNER_NOTIFY_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_AUCTION_NOTIFY_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_NO_IN_RECORD BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_SEARCH_OTHER BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_SEARCH_OTHER_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_NO_OTHER_RECORD BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_PUB_AFFIDAVIT BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_PUB_AFFIDAVIT_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '	+NEW:IN_POLICE_CHECK BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:IN_POLICE_CHECK_DATE DATETIME DEFAULT #1/1/1901# NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 4 of 7")

            AppendSB("Create New...")
            LocalLogGSB()
            ' CREATE TABLE throws if tbl_LIEN_IN already exists. All the default ALTERs below are
            ' then skipped, so an existing table keeps whatever defaults it already has. IN_ID is
            ' COUNTER, so the engine assigns its values and it gets no default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_IN (" _
                & "IN_ID COUNTER PRIMARY KEY, " _
                & "IN_INVOICE_NUMBER TEXT(50) NOT NULL, " _
                & "IN_BMV_OWNER_INFO_DATE DATETIME NOT NULL, " _
                & "IN_BMV_RESPONSE_DATE DATETIME NOT NULL, " _
                & "IN_OWNER_NOTIFY_DATE DATETIME NOT NULL, " _
                & "IN_AUCTION_NOTIFY_DATE DATETIME NOT NULL, " _
                & "IN_NO_IN_RECORD YESNO NOT NULL, " _
                & "IN_SEARCH_OTHER YESNO NOT NULL, " _
                & "IN_SEARCH_OTHER_DATE DATETIME NOT NULL, " _
                & "IN_NO_OTHER_RECORD YESNO NOT NULL, " _
                & "IN_PUB_AFFIDAVIT YESNO NOT NULL, " _
                & "IN_PUB_AFFIDAVIT_DATE DATETIME NOT NULL, " _
                & "IN_POLICE_CHECK YESNO NOT NULL, " _
                & "IN_POLICE_CHECK_DATE DATETIME NOT NULL" _
                & ")"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The doubled quotes in the VB literal reach the SQL as ".". The type TEXT(50) must
            ' match the CREATE above.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Jet reads #...# date literals in month/day/year order. All six date columns in this
            ' table get the same default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_BMV_OWNER_INFO_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_BMV_RESPONSE_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_OWNER_NOTIFY_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_AUCTION_NOTIFY_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The YESNO flags here default to FALSE, and each flag's companion date column
            ' defaults to #1/1/1901#.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_NO_IN_RECORD YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_SEARCH_OTHER YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_SEARCH_OTHER_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_NO_OTHER_RECORD YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_PUB_AFFIDAVIT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_PUB_AFFIDAVIT_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_POLICE_CHECK YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_POLICE_CHECK_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' Reached on any exception from the CREATE or the ALTERs above. The exception text is
            ' appended unless the table already exists.
            AppendSB("DBUEx: 4.154.27 (4) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_TEMPLATE_TRANSPORTS
        '	+NEW:COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 5 of 7")

            AppendSB("Create Additions...")
            LocalLogGSB()
            ' This step and step 6 add the same COMMISSION column to tbl_TEMPLATE_TRANSPORTS and
            ' tbl_TRANSPORTS.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.154.27 (5)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_TRANSPORTS
        '	+NEW:COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 6 of 7")

            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.154.27 (6)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Set 'tbl_VERSIONS' to '4.155.28'
        '   Chage the 3rd Byte
        '-----------------------------------------------

        Try
            AppendSB("Step 7 of 7")
            ' For example, 4.155.28 is written as VERSION_DB = 155 and VERSION_BUILD = 28. The
            ' UPDATE touches only the row with VERSION_ID 1. If that row does not exist, no row
            ' changes, no exception is raised, and the success message is still appended.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 28, VERSION_DB = 155 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.155.28")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.154.27 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' The progress bar is given the next method's name just before that method runs. The call
        ' is unconditional, so it happens even if steps 1 to 7 all failed.
        MyUpdateProgressBar("Update_4_155_28")
        Update_4_155_28()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.153.26 to 4.154.27 and then calls Update_4_154_27. Step 2 creates
    ''' tbl_DEFAULT_SETTINGS, and Update_4_154_27 later adds DEFAULT_SUPPRESS_ALERT to that table,
    ''' so this must run first.
    ''' </summary>
    Private Sub Update_4_153_26()

        AppendSB("Updating Database: 4.153.26 to 4.154.27")
        LocalLogGSB()

        '-----------------------------------------------
        ' 4.153.26 To 4.154.27
        '-----------------------------------------------
        'DEV: Utilities - Home - Network
        'DEV: Lien Department
        'Default Settings Home - Mapping and Commission
        '-----------------------------------------------
        'tbl_DB_PARAMETERS
        '	+NEW:USE_NETWORK_LF BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:LF_NETWORK_LOCATION VARCHAR (250) DEFAULT "\\ServerName\FolderShareName" NOT NULL
        'tbl_DEFAULT_SETTINGS
        '	+NEW:DEFAULT_AUTOGEN_SEQ_IMP BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_AUTOGEN_SEQ_TRN BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_AUTOGEN_SEQ_DSP BOOLEAN DEFAULT FALSE NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_IMP INT DEFAULT 0 NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_TRN INT DEFAULT 0 NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_DSP INT DEFAULT 0 NOT NULL
        '	+NEW:DEFAULT_AUTOGEN_BYPASS_IMP BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_AUTOGEN_BYPASS_TRN BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_AUTOGEN_BYPASS_DSP BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_DSP_VIEW INT DEFAULT 0 NOT NULL
        '	+NEW:DEFAULT_DSP_VIEW_BYTRUCK BOOLEAN DEFAULT TRUE NOT NULL
        '	+NEW:DEFAULT_MAP_USE_LOCAL BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:DEFAULT_MAP_USE_MAPPOINT BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_DB_PARAMETERS
        '	+NEW:USE_NETWORK_LF BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:LF_NETWORK_LOCATION VARCHAR (250) DEFAULT "\\ServerName\FolderShareName" NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 1 of 5")

            AppendSB("Create Additions...")
            LocalLogGSB()
            ' Both ADDs share one Try. If USE_NETWORK_LF already exists, the ADD for
            ' LF_NETWORK_LOCATION and both defaults do not run.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ADD COLUMN USE_NETWORK_LF YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ADD COLUMN LF_NETWORK_LOCATION TEXT(250) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ALTER COLUMN USE_NETWORK_LF YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Backslashes are not escape characters in VB strings, so the path reaches the SQL
            ' unchanged. The doubled quotes become the SQL string quotes.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ALTER COLUMN LF_NETWORK_LOCATION TEXT(250) DEFAULT ""\\ServerName\FolderShareName"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_DEFAULT_SETTINGS
        '	Automatic Generators
        '		+NEW:DEFAULT_AUTOGEN_SEQ_IMP BOOLEAN DEFAULT FALSE NOT NULL
        '		+NEW:DEFAULT_AUTOGEN_SEQ_TRN BOOLEAN DEFAULT FALSE NOT NULL
        '		+NEW:DEFAULT_AUTOGEN_SEQ_DSP BOOLEAN DEFAULT FALSE NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_IMP INT DEFAULT 0 NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_TRN INT DEFAULT 0 NOT NULL
        '   +NEW:DEFAULT_AUTOGEN_SEED_DSP INT DEFAULT 0 NOT NULL
        '		+NEW:DEFAULT_AUTOGEN_BYPASS_IMP BOOLEAN DEFAULT FALSE NOT NULL
        '		+NEW:DEFAULT_AUTOGEN_BYPASS_TRN BOOLEAN DEFAULT FALSE NOT NULL
        '		+NEW:DEFAULT_AUTOGEN_BYPASS_DSP BOOLEAN DEFAULT FALSE NOT NULL
        '   +NEW:DEFAULT_COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '	Display View Options
        '		+NEW:DEFAULT_DSP_VIEW INT DEFAULT 0 NOT NULL
        '		+NEW:DEFAULT_DSP_VIEW_BYTRUCK BOOLEAN DEFAULT TRUE NOT NULL
        '	Maps
        '		+NEW:DEFAULT_MAP_USE_LOCAL BOOLEAN DEFAULT FALSE NOT NULL
        '		+NEW:DEFAULT_MAP_USE_MAPPOINT BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 2 of 5")

            AppendSB("Create New...")
            LocalLogGSB()
            ' CREATE TABLE throws if tbl_DEFAULT_SETTINGS already exists. Everything after it in
            ' this Try is then skipped, including the insert. This keeps the table to the single
            ' seed row added when it was first created.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DEFAULT_SETTINGS (" _
                & "DEFAULT_ID COUNTER PRIMARY KEY, " _
                & "DEFAULT_AUTOGEN_SEQ_IMP YESNO NOT NULL, " _
                & "DEFAULT_AUTOGEN_SEQ_TRN YESNO NOT NULL, " _
                & "DEFAULT_AUTOGEN_SEQ_DSP YESNO NOT NULL, " _
                & "DEFAULT_AUTOGEN_SEED_IMP INT NOT NULL, " _
                & "DEFAULT_AUTOGEN_SEED_TRN INT NOT NULL, " _
                & "DEFAULT_AUTOGEN_SEED_DSP INT NOT NULL, " _
                & "DEFAULT_AUTOGEN_BYPASS_IMP YESNO NOT NULL, " _
                & "DEFAULT_AUTOGEN_BYPASS_TRN YESNO NOT NULL, " _
                & "DEFAULT_AUTOGEN_BYPASS_DSP YESNO NOT NULL, " _
                & "DEFAULT_COMMISSION YESNO NOT NULL, " _
                & "DEFAULT_DSP_VIEW INT NOT NULL, " _
                & "DEFAULT_DSP_VIEW_BYTRUCK YESNO NOT NULL, " _
                & "DEFAULT_MAP_USE_LOCAL YESNO NOT NULL, " _
                & "DEFAULT_MAP_USE_MAPPOINT YESNO NOT NULL" _
                & ")"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            Try
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_IMP YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_TRN YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_DSP YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEED_IMP INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEED_TRN INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEED_DSP INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_BYPASS_IMP YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_BYPASS_TRN YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_BYPASS_DSP YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_DSP_VIEW INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' This is the only setting here whose default is TRUE; every other YESNO default is
            ' FALSE.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_DSP_VIEW_BYTRUCK YESNO DEFAULT TRUE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_MAP_USE_LOCAL YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_MAP_USE_MAPPOINT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.153.26 (2) Attributes")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            AppendSB("Create Data...")
            LocalLogGSB()
            ' The insert has its own Try, so an insert failure logs its own line. It is not
            ' reported as the outer "Table Already Exists", and it does not undo the table or its
            ' defaults.
            Try
                ' VALUES pair with the column list by position, and the list order differs from
                ' the CREATE order. For example, the fourth value, 1, goes to
                ' DEFAULT_AUTOGEN_SEED_DSP. The three seed columns are inserted as 1, while their
                ' column default is 0.
                DA_tbl_VERSIONS.InsertCommand.CommandText = "INSERT INTO tbl_DEFAULT_SETTINGS (DEFAULT_AUTOGEN_BYPASS_DSP, DEFAULT_AUTOGEN_BYPASS_IMP, DEFAULT_AUTOGEN_BYPASS_TRN, DEFAULT_AUTOGEN_SEED_DSP, DEFAULT_AUTOGEN_SEED_IMP, DEFAULT_AUTOGEN_SEED_TRN, DEFAULT_AUTOGEN_SEQ_DSP, DEFAULT_AUTOGEN_SEQ_IMP, DEFAULT_AUTOGEN_SEQ_TRN, DEFAULT_COMMISSION, DEFAULT_DSP_VIEW, DEFAULT_DSP_VIEW_BYTRUCK, DEFAULT_MAP_USE_LOCAL, DEFAULT_MAP_USE_MAPPOINT) VALUES (False, False, False, 1, 1, 1, False, False, False, False, 0, True, False, False)"
                DA_tbl_VERSIONS.InsertCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("Error Creating Data for Default Settings")
                LocalLogGSB()
            End Try

        Catch ex As Exception
            ' Reached when the CREATE above throws. The exception text is appended unless the
            ' table already exists.
            AppendSB("DBUEx: 4.153.26 (2) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Project Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_IMPOUNDS
        '	+NEW:COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 3 of 5")

            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_TEMPLATE_IMPOUNDS
        '	+NEW:COMMISSION BOOLEAN DEFAULT FALSE NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 4 of 5")

            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Set 'tbl_VERSIONS' to '4.154.27'
        '   Chage the 3rd Byte
        '-----------------------------------------------

        Try
            AppendSB("Step 5 of 5")
            ' For example, 4.154.27 is written as VERSION_DB = 154 and VERSION_BUILD = 27. The
            ' UPDATE touches only the row with VERSION_ID 1. If that row does not exist, no row
            ' changes, no exception is raised, and the success message is still appended.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 27, VERSION_DB = 154 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.154.27")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.153.26 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_154_27")
        ' This runs after the version write regardless of earlier step failures.
        Update_4_154_27()

    End Sub

    ''' <summary>
    ''' Moves the database from 4.152.25 to 4.153.26 and then calls Update_4_153_26. Because every
    ''' method calls the next one at its end, entering here runs each later upgrade in turn.
    ''' </summary>
    Private Sub Update_4_152_25()

        AppendSB("Updating Database: 4.152.25 to 4.153.26")
        LocalLogGSB()

        '-----------------------------------------------
        ' 4.152.25 To 4.153.26
        '-----------------------------------------------
        'Local FTP for SQL Data
        '-----------------------------------------------
        'tbl_DB_PARAMETERS
        '	+NEW:USE_SQL BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:SQL_SERVER_ID VARCHAR (50) DEFAULT "SQL_SERVER_NAME" NOT NULL
        '	+NEW:SQL_WORKSTATION_ID VARCHAR (50) DEFAULT "LOCAL_COMPUTER_NAME" NOT NULL
        '-----------------------------------------------

        '-----------------------------------------------
        'Version Updates
        'Database Updates
        '-----------------------------------------------
        'tbl_DB_PARAMETERS
        '	+NEW:USE_SQL BOOLEAN DEFAULT FALSE NOT NULL
        '	+NEW:SQL_SERVER_ID VARCHAR (50) DEFAULT "SQL_SERVER_NAME" NOT NULL
        '	+NEW:SQL_WORKSTATION_ID VARCHAR (50) DEFAULT "LOCAL_COMPUTER_NAME" NOT NULL
        '-----------------------------------------------

        Try
            AppendSB("Step 1 of 2")

            AppendSB("Create Additions...")
            LocalLogGSB()
            ' These three ADDs share one Try. If USE_SQL already exists from an earlier partial
            ' run, the first ADD throws. SQL_SERVER_ID, SQL_WORKSTATION_ID and all three defaults
            ' are then skipped on this run.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ADD COLUMN USE_SQL YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ADD COLUMN SQL_SERVER_ID TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ADD COLUMN SQL_WORKSTATION_ID TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ALTER COLUMN USE_SQL YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The doubled quotes in the VB literal reach the SQL as "SQL_SERVER_NAME". ALTER
            ' COLUMN restates the type, so it must stay TEXT(50) as in the ADD above, or the
            ' column type changes too.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ALTER COLUMN SQL_SERVER_ID TEXT(50) DEFAULT ""SQL_SERVER_NAME"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DB_PARAMETERS ALTER COLUMN SQL_WORKSTATION_ID TEXT(50) DEFAULT ""LOCAL_COMPUTER_NAME"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.152.25 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        '-----------------------------------------------
        'Set 'tbl_VERSIONS' to '4.153.26'
        '   Chage the 3rd Byte
        '-----------------------------------------------

        Try
            AppendSB("Step 2 of 2")
            ' The version is split across two columns. For example, 4.153.26 is stored as
            ' VERSION_DB = 153 and VERSION_BUILD = 26, and the leading 4 is not written here. This
            ' runs even when step 1 failed, because each step has its own Try.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 26, VERSION_DB = 153 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.153.26")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.152.25 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_153_26")
        ' This is called after the version write whether or not it succeeded. The call returns
        ' only after every later upgrade has finished, so the call stack grows by one frame per
        ' version.
        Update_4_153_26()

    End Sub

#End Region

End Class
