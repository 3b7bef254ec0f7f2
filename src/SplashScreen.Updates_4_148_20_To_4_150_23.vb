' Runs three chained database schema upgrades for the splash screen, each moving the database one
' version forward and then calling the next. Every step sends its SQL through the shared
' DA_tbl_VERSIONS adapter: schema statements go through its SelectCommand, and the version row
' goes through its UpdateCommand. Each step sits in its own Try, so a failed step is logged and
' the method moves on to the later steps, including the version update. Progress and errors go out
' through AppendSB, with LocalLogGSB called after each group. Calling any of these methods runs it
' and then every later upgrade in the chain, ending with a call to Update_4_152_25.
Imports System.Data.OleDb
Imports Telerik.WinControls.UI

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds a court column to tbl_AGENCY and to tbl_PROPERTY, records version 4.151.24, and then
    ''' continues the chain.
    ''' </summary>
    Private Sub Update_4_150_23()
        AppendSB("Updating Database: 4.150.23 to 4.151.24")
        LocalLogGSB()
        'RG-3310 - Update TowAdmin to include Court Information.
        'Add - AGENCY_COURT [tbl_AGENCY]
        'Default - "."
        Try
            AppendSB("Step 1 of 3")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' Only the column is created here; its default is set by the next statement. If this
            ' ADD fails, for example because the column already exists, the default statement is
            ' skipped too, because both share this Try.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AGENCY ADD COLUMN AGENCY_COURT TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The doubled quotes in the VB string produce DEFAULT "." in the SQL. The type
            ' TEXT(50) is repeated because ALTER COLUMN restates the whole column definition.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AGENCY ALTER COLUMN AGENCY_COURT TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' The suffix in the log tag, such as (1), (2) or (Set DB Version), shows which Try
            ' block failed.
            AppendSB("DBUEx: 4.150.23 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Add - PROPERTY_COURT [tbl_PROPERTY]
        'Default - "."
        Try
            AppendSB("Step 2 of 3")
            AppendSB("Create Additions...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ADD COLUMN PROPERTY_COURT TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_COURT TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.150.23 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' This runs whether or not steps 1 and 2 succeeded, so the version row can move forward
        ' even when a column was not added.
        Try
            AppendSB("Step 3 of 3")
            ' Only the row with VERSION_ID 1 is changed. VERSION_DB 151 and VERSION_BUILD 24 match
            ' the "4.151.24" text logged below, which uses the format 4.VERSION_DB.VERSION_BUILD.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 24, VERSION_DB = 151 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.151.24")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.150.23 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' The progress bar gets the name of the next upgrade before that upgrade is called.
        MyUpdateProgressBar("Update_4_152_25")

        ' This is a nested call, so control returns here only after every later upgrade has
        ' finished.
        Update_4_152_25()
    End Sub

    ''' <summary>
    ''' Adds a status column to tbl_WS_AUCTION_HISTORY, records version 4.150.22, and then calls
    ''' Update_4_150_23.
    ''' </summary>
    Private Sub Update_4_149_21()
        AppendSB("Updating Database: 4.149.21 to 4.150.22")
        LocalLogGSB()
        Try
            AppendSB("Step 1 of 2")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' The table altered here is created in step 2 of Update_4_148_20, which calls this
            ' method only after that step has run. If the table is missing, this Try logs the
            ' error and the default is not set.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ADD COLUMN WS_AUCTION_HISTORY_STATUS INT NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default 0 is set only after the ADD above has succeeded in the same Try.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_STATUS INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.149.21 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 2")
            ' VERSION_DB 150 and VERSION_BUILD 22 are written, matching the "4.150.22" text logged
            ' next.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 22, VERSION_DB = 150 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.150.22")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.149.21 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' As in the other upgrades, the name passed here is the name of the method called next.
        MyUpdateProgressBar("Update_4_150_23")

        Update_4_150_23()
    End Sub

    ''' <summary>
    ''' Creates the tables tbl_TEMPLATE_PRINT_SET, tbl_WS_AUCTION_HISTORY and tbl_WS_TOWWEB, records
    ''' version 4.149.21, and then calls Update_4_149_21.
    ''' </summary>
    Private Sub Update_4_148_20()
        AppendSB("Updating Database: 4.148.20 to 4.149.21")
        LocalLogGSB()
        'RG-3303 - TowWeb Member ID
        'Table - tbl_WS_TOWWEB
        'Field - WS_TOWWEB_MEMBER_ID
        'Type - TEXT
        'Buffer - 15
        'Default - "0"
        Try
            AppendSB("Step 1 of 4")
            AppendSB("Create New...")
            LocalLogGSB()
            ' Each line ends with & _, so the pieces join into one CREATE TABLE string. COUNTER
            ' makes an auto-numbered key. Every other column is NOT NULL, so the defaults set
            ' below supply values for inserts that leave these columns out.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_PRINT_SET (" & _
                                                            "PRINT_SET_ID COUNTER PRIMARY KEY, " & _
                                                            "PRINT_SET_NAME TEXT(50) NOT NULL, " & _
                                                            "PRINT_SET_REPORT_NAME TEXT(50) NOT NULL, " & _
                                                            "PRINT_SET_QTY INT NOT NULL" & _
                                                           ")"
            ' ExecuteNonQuery needs the command's connection to be open. Afterwards SelectCommand
            ' keeps holding DDL text, so any later use of it as a real select must assign new text
            ' first.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Each column's default is set with its own ALTER statement, one at a time. If the
            ' CREATE above fails, none of these defaults are reapplied to an existing table.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_NAME TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_REPORT_NAME TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_QTY INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any exception in this block lands here. Its message and stack are logged unless the
            ' table already exists.
            AppendSB("DBUEx: 4.148.20 (1) Table Already Exists")
            ' A single-line If with colons puts both AppendSB calls under the condition. Contains
            ' is case-sensitive, so a message with "Already Exists" in other casing would still be
            ' logged in full.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 4")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_WS_AUCTION_HISTORY (" & _
                                                            "WS_AUCTION_HISTORY_ID COUNTER PRIMARY KEY, " & _
                                                            "WS_AUCTION_HISTORY_INVOICE_NUMBER TEXT(50) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_AUCTION_ID TEXT(15) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_UPLOAD_DATE DATETIME NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_AUCTION_DATE DATETIME NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_FULL_VIN TEXT(20) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_VIN5 TEXT(5) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_MAKE TEXT(10) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_MODEL TEXT(20) NOT NULL, " & _
                                                            "WS_AUCTION_HISTORY_YEAR TEXT(4) NOT NULL" & _
                                                           ")"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_INVOICE_NUMBER TEXT(50) DEFAULT "".""" 'INVOICE_NUMBER
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_AUCTION_ID TEXT(15) DEFAULT "".""" 'AUCTION_ID
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' #1/1/1901# is a date literal written with # delimiters, as the database's SQL
            ' expects. It gives both date columns a fixed placeholder value.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_UPLOAD_DATE DATETIME DEFAULT #1/1/1901#" 'UPLOAD_DATE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_AUCTION_DATE DATETIME DEFAULT #1/1/1901#" 'AUCTION_DATE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_FULL_VIN TEXT(20) DEFAULT "".""" 'FULL_VIN
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_VIN5 TEXT(5) DEFAULT "".""" 'VIN5
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The column sizes set limits on stored values. For example, MAKE holds at most 10
            ' characters and VIN5 at most 5.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_MAKE TEXT(10) DEFAULT "".""" 'MAKE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_MODEL TEXT(20) DEFAULT "".""" 'MODEL
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_YEAR TEXT(4) DEFAULT "".""" 'YEAR
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' As in step 1, the message and stack are logged unless the table already exists.
            AppendSB("DBUEx: 4.148.20 (2) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        Try
            AppendSB("Step 3 of 4")
            AppendSB("Create New...")
            LocalLogGSB()
            ' This follows the same pattern as steps 1 and 2: create the table with NOT NULL
            ' columns, then set each default. An existing table makes the CREATE fail and skips
            ' all the defaults below.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_WS_TOWWEB (" & _
                                                            "WS_TOWWEB_ID COUNTER PRIMARY KEY, " & _
                                                            "WS_TOWWEB_AUCTION_ACTIVE YESNO NOT NULL, " & _
                                                            "WS_TOWWEB_COMPANY_NAME TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_COMPANY_PHONE TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_AUCTION_ADDRESS TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_AUCTION_CITY TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_AUCTION_STATE TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_AUCTION_ZIP TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_AUCTION_COUNTY TEXT(50) NOT NULL, " & _
                                                            "WS_TOWWEB_MEMBER YESNO NOT NULL, " & _
                                                            "WS_TOWWEB_MEMBER_ID TEXT(15) NOT NULL" & _
                                                           ")"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' YESNO columns get DEFAULT FALSE, while the text columns get ".".
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ACTIVE YESNO DEFAULT FALSE" 'AUCTION_ACTIVE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_COMPANY_NAME TEXT(50) DEFAULT "".""" 'COMPANY_NAME
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_COMPANY_PHONE TEXT(50) DEFAULT "".""" 'COMPANY_PHONE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ADDRESS TEXT(50) DEFAULT "".""" 'AUCTION_ADDRESS
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_CITY TEXT(50) DEFAULT "".""" 'AUCTION_CITY
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_STATE TEXT(50) DEFAULT "".""" 'AUCTION_STATE
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ZIP TEXT(50) DEFAULT "".""" 'AUCTION_ZIP
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_COUNTY TEXT(50) DEFAULT "".""" 'AUCTION_COUNTY
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER YESNO DEFAULT FALSE" 'MEMBER
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' MEMBER_ID is a text column, so its default is the string "0" in quotes, not a
            ' number.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER_ID TEXT(15) DEFAULT ""0""" 'MEMBER_ID
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.148.20 (3) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' Like the other version steps, this runs even when a table creation above failed.
        Try
            AppendSB("Step 4 of 4")
            ' The values 149 and 21 produce the logged version "4.149.21".
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 21, VERSION_DB = 149 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.149.21")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.148.20 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        MyUpdateProgressBar("Update_4_149_21")

        ' Calls the next upgrade, which depends on tbl_WS_AUCTION_HISTORY from step 2 above.
        Update_4_149_21()
    End Sub

End Class
