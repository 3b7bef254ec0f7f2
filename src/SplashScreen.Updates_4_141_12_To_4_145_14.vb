' Upgrades the application's OLE DB database schema through three consecutive versions using Jet
' SQL DDL, executed through the commands of the shared DA_tbl_VERSIONS adapter. Each update method
' then calls the next one, so entering at Update_4_141_12 runs 4.141.12 to 4.144.13, then
' 4.145.14, then 4.145.15, and finally Update_4_145_15. Each method splits its work into numbered
' steps, each in its own Try block, so a failed step is logged and the later steps, including the
' version stamp and the next update, still run. Progress and error text goes into TowAdminGlobal
' through AppendSB and is followed by a LocalLogGSB call. The chain order matters because the
' 4.144.13 update alters tbl_PROPERTY, a table that the 4.141.12 update creates.
Imports System.Data.OleDb

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Update Database"
    ''' <summary>
    ''' Moves the schema from 4.145.14 to 4.145.15 by creating tbl_PRINT_CONFIG with one seed row
    ''' and then stamping the version row. It is called only at the end of Update_4_144_13. It
    ''' finishes by handing control to Update_4_145_15, so it returns only after every later update
    ''' has run.
    ''' </summary>
    Private Sub Update_4_145_14()
        TowAdminGlobal.AppendSB("Updating Database: 4.145.14 to 4.145.15")
        LocalLogGSB()
        'Begin Changes
        'Created New Table
        Try
            TowAdminGlobal.AppendSB("Step 1 of 2")
            'Create Fields First
            TowAdminGlobal.AppendSB("Create New...")
            LocalLogGSB()
            ' PRINT_ID is a Jet COUNTER, an autonumber, so the INSERT below omits it and the
            ' engine assigns the key. If this CREATE fails, for example because the table exists
            ' from an earlier run, control jumps to the outer Catch. The ALTERs and the seed
            ' INSERT are then skipped, so a rerun does not add a second seed row.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_CONFIG (PRINT_ID COUNTER PRIMARY KEY, PRINT_DEFAULT_PRINTER TEXT(100) NOT NULL, PRINT_DEFAULT_TRAY TEXT(50) NOT NULL, PRINT_ENV_PRINTER TEXT(100) NOT NULL, PRINT_ENV_TRAY TEXT(50) NOT NULL, PRINT_LABEL_PRINTER TEXT(100) NOT NULL, PRINT_LABEL_TRAY TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Each NOT NULL column gets a default after the table exists, so an INSERT that leaves
            ' out a column stores "." for printer names or "7" for trays instead of being
            ' rejected. These statements run in sequence inside one Try, so the first failure
            ' skips all the defaults after it.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_DEFAULT_PRINTER TEXT(100) DEFAULT "".""" 'Do These First
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_DEFAULT_TRAY TEXT(50) DEFAULT ""7"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_ENV_PRINTER TEXT(100) DEFAULT "".""" 'Do These First
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_ENV_TRAY TEXT(50) DEFAULT ""7"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_LABEL_PRINTER TEXT(100) DEFAULT "".""" 'Do These First
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_LABEL_TRAY TEXT(50) DEFAULT ""7"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Create Data First
            TowAdminGlobal.AppendSB("Create Data...")
            LocalLogGSB()
            Try
                ' Seeds the single configuration row with the same placeholder values as the
                ' column defaults: "." for each printer and "7" for each tray. The values are
                ' literals, so this statement takes no parameters.
                DA_tbl_VERSIONS.InsertCommand.CommandText = "INSERT INTO tbl_PRINT_CONFIG (PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES ('.', '7', '.', '7', '.', '7')"
                DA_tbl_VERSIONS.InsertCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' The inner Try keeps a failed seed insert from reaching the outer Catch. A
                ' failure here logs only its own line and never the "Table Already Exists" header.
                TowAdminGlobal.AppendSB("Error Creating Data for Print Config")
                LocalLogGSB()
            End Try
        Catch ex As Exception
            ' Any failure in this block other than an existing table is logged here with the
            ' exception message.
            TowAdminGlobal.AppendSB("DBUEx: 4.145.15 (1) Table Already Exists")
            ' In a VB single-line If, the statements joined by the colon all belong to the Then
            ' branch. When the message contains "already exists", only the header line above is
            ' logged. Any other exception also logs its message and stack trace.
            If Not ex.Message.Contains("already exists") Then TowAdminGlobal.AppendSB("Message: " & ex.Message) : TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")
            ' Stamps the single version row (VERSION_ID = 1) with VERSION_DB 145 and VERSION_BUILD
            ' 15, which the log reports as 4.145.15. This runs even when step 1 failed, because it
            ' sits in its own Try.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 15, VERSION_DB = 145 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.145.15")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.145.15 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' The progress bar is labelled with the name of the update about to run. The call that
        ' follows continues the chain, so this method returns only after Update_4_145_15 returns.
        MyUpdateProgressBar("Update_4_145_15")
        Update_4_145_15()
    End Sub
    ''' <summary>
    ''' Moves the schema from 4.144.13 to 4.145.14. It adds a comments column to tbl_BILLING and two
    ''' currency rate columns to tbl_PROPERTY, then stamps the version and continues with
    ''' Update_4_145_14. The tbl_PROPERTY step assumes that step 3 of Update_4_141_12 created that
    ''' table. If the table is absent, step 2 fails, is logged, and the chain still goes on.
    ''' </summary>
    Private Sub Update_4_144_13()
        TowAdminGlobal.AppendSB("Updating Database: 4.144.13 to 4.145.14")
        LocalLogGSB()
        'Begin Changes
        'Created New Field
        Try
            TowAdminGlobal.AppendSB("Step 1 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Unlike the CREATE TABLE steps, this Catch has no "already exists" filter, so
            ' rerunning after the column exists logs the full message and stack trace. The default
            ' on the next statement is then skipped as well.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_COMMENTS TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Gives the new NOT NULL column a "." default, so INSERTs into tbl_BILLING that do not
            ' name BILLING_COMMENTS still succeed.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_COMMENTS TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.144.13 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        Try
            TowAdminGlobal.AppendSB("Step 2 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Both rate columns are added before either default is set, all within one Try. If
            ' adding PROPERTY_DAILY_RATE fails, PROPERTY_HOURLY_RATE is never added and neither
            ' default is applied.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ADD COLUMN PROPERTY_DAILY_RATE CURRENCY NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ADD COLUMN PROPERTY_HOURLY_RATE CURRENCY NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' A CURRENCY default of 0 means a property row inserted without rates gets zero daily
            ' and hourly rates rather than failing the NOT NULL rule.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_DAILY_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_HOURLY_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.144.13 (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        Try
            TowAdminGlobal.AppendSB("Step 3 of 3")
            ' Stamps the version row as VERSION_DB 145 and VERSION_BUILD 14, logged as 4.145.14.
            ' That is the version the next method in the chain expects to upgrade from.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 14, VERSION_DB = 145 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.145.14")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.144.13 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' Updates the progress display and continues the chain, so the 4.145.15 changes always run
        ' after these, whether or not any step here failed.
        MyUpdateProgressBar("Update_4_145_14")
        Update_4_145_14()
    End Sub
    ''' <summary>
    ''' First link of this file's chain, moving the schema from 4.141.12 to 4.144.13. It adds ten
    ''' mailing, billing, method and fax columns to tbl_BILLING, creates tbl_INTERESTED_PARTIES and
    ''' tbl_PROPERTY, stamps the version, then calls Update_4_144_13. The four steps are independent
    ''' Try blocks, so a failed column step does not stop the two table creations.
    ''' </summary>
    Private Sub Update_4_141_12()
        TowAdminGlobal.AppendSB("Updating Database: 4.141.12 to 4.144.13")
        LocalLogGSB()
        'Begin Changes
        'Created New Field(s)
        Try
            TowAdminGlobal.AppendSB("Step 1 of 4")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' The ten ADD COLUMN statements run one after another. If, say, BILLING_MAILING_STATE
            ' already exists, its statement throws. The remaining additions (ZIP through FAX) and
            ' all of this step's defaults are then skipped, and the full error is logged.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_MAILING_ADDRESS TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_MAILING_CITY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_MAILING_STATE TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_MAILING_ZIP TEXT(12) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_BILLING_ADDRESS TEXT(255) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_BILLING_CITY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_BILLING_STATE TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_BILLING_ZIP TEXT(12) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_METHOD TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_FAX TEXT(20) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Every text column added above gets "." as its default, keeping the NOT NULL rule
            ' satisfiable for INSERTs that do not supply these billing fields. The declared
            ' lengths repeat the ADD COLUMN lengths, for example TEXT(255) for addresses and
            ' TEXT(12) for ZIP codes.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_MAILING_ADDRESS TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_MAILING_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_MAILING_STATE TEXT(25) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_MAILING_ZIP TEXT(12) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_BILLING_ADDRESS TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_BILLING_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_BILLING_STATE TEXT(25) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_BILLING_ZIP TEXT(12) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_METHOD TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_FAX TEXT(20) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.141.12 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Created New Table
        Try
            TowAdminGlobal.AppendSB("Step 2 of 4")
            TowAdminGlobal.AppendSB("Create New...")
            LocalLogGSB()
            ' IP_ID is a COUNTER autonumber key, and every other column is TEXT(50) NOT NULL. The
            ' ALTERs that follow give each of those nine columns a "." default. If the table
            ' already exists, the CREATE throws and none of the defaults are reapplied.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_INTERESTED_PARTIES (IP_ID COUNTER PRIMARY KEY, IP_NAME TEXT(50) NOT NULL, IP_ADDRESS TEXT(50) NOT NULL, IP_CITY TEXT(50) NOT NULL, IP_STATE TEXT(50) NOT NULL, IP_ZIP TEXT(50) NOT NULL, IP_PHONE TEXT(50) NOT NULL, IP_NOTES TEXT(50) NOT NULL, IP_TYPE TEXT(50) NOT NULL, IP_INVOICE_NUMBER TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_NAME TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_ADDRESS TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_STATE TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_ZIP TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_PHONE TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_NOTES TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_TYPE TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_INVOICE_NUMBER TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure here other than an existing table is logged with the exception message,
            ' and step 3 still runs.
            TowAdminGlobal.AppendSB("DBUEx: 4.141.12 (2) Table Already Exists")
            ' As in the other CREATE TABLE steps, only errors whose message lacks "already exists"
            ' add the message and stack lines. The header line is logged in every case.
            If Not ex.Message.Contains("already exists") Then TowAdminGlobal.AppendSB("Message: " & ex.Message) : TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        'Created New Table
        Try
            TowAdminGlobal.AppendSB("Step 3 of 4")
            TowAdminGlobal.AppendSB("Create New...")
            LocalLogGSB()
            ' PROPERTY_ACCOUNT_NUMBER is a TEXT(50) primary key rather than an autonumber, so each
            ' row must supply its own account number. The table has text, DATETIME and YESNO
            ' columns, all NOT NULL. Each non-key column gets a default in the ALTERs that follow.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PROPERTY (PROPERTY_ACCOUNT_NUMBER TEXT(50) PRIMARY KEY, PROPERTY_NAME TEXT(150) NOT NULL, PROPERTY_ADDRESS TEXT(150) NOT NULL, PROPERTY_CITY TEXT(50) NOT NULL, PROPERTY_STATE TEXT(25) NOT NULL, PROPERTY_ZIP TEXT(12) NOT NULL, PROPERTY_MAILING_ADDRESS TEXT(150) NOT NULL, PROPERTY_MAILING_CITY TEXT(50) NOT NULL, PROPERTY_MAILING_STATE TEXT(25) NOT NULL, PROPERTY_MAILING_ZIP TEXT(12) NOT NULL, PROPERTY_OWNER_NAME TEXT(150) NOT NULL, PROPERTY_OWNER_ADDRESS TEXT(150) NOT NULL, PROPERTY_OWNER_CITY TEXT(50) NOT NULL, PROPERTY_OWNER_STATE TEXT(25) NOT NULL, PROPERTY_OWNER_ZIP TEXT(12) NOT NULL, PROPERTY_OWNER_PHONE TEXT(20) NOT NULL, PROPERTY_DESCRIPTION TEXT(255) NOT NULL, PROPERTY_COMMENTS TEXT(255) NOT NULL, PROPERTY_EFFECTIVE_DATE DATETIME NOT NULL, PROPERTY_RENEWAL_DATE DATETIME NOT NULL, PROPERTY_CONTRACT_TYPE TEXT(50) NOT NULL, PROPERTY_PHONE TEXT(20) NOT NULL, PROPERTY_FAX TEXT(20) NOT NULL, PROPERTY_BILLING_CODE TEXT(50) NOT NULL, PROPERTY_BILLING_NAME TEXT(255) NOT NULL, PROPERTY_INACTIVE YESNO NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_NAME TEXT(150) DEFAULT "".""" 'Do This First!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_ADDRESS TEXT(150) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_STATE TEXT(25) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_ZIP TEXT(12) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_ADDRESS TEXT(150) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_STATE TEXT(25) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_ZIP TEXT(12) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_NAME TEXT(150) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_ADDRESS TEXT(150) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_CITY TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_STATE TEXT(25) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_ZIP TEXT(12) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_PHONE TEXT(20) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_DESCRIPTION TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_COMMENTS TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' #1/1/1901# is a Jet date literal. Property rows inserted without effective or
            ' renewal dates therefore store that fixed date, which satisfies NOT NULL.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_EFFECTIVE_DATE DATETIME DEFAULT #1/1/1901#" 'Do Not use Access Null here UNLESS you can also define RunTime behavior
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_RENEWAL_DATE DATETIME DEFAULT #1/1/1901#" 'Do Not use Access Null here UNLESS you can also define RunTime behavior
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_CONTRACT_TYPE TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_PHONE TEXT(20) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_FAX TEXT(20) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_BILLING_CODE TEXT(50) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_BILLING_NAME TEXT(255) DEFAULT "".""" 'W00t!
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' YESNO DEFAULT FALSE makes new properties active unless PROPERTY_INACTIVE is set. As
            ' the last ALTER in the step, it is applied only if every earlier statement in this
            ' Try succeeded.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_INACTIVE YESNO DEFAULT FALSE" 'Defaults giving me grief
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.141.12 (3) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then TowAdminGlobal.AppendSB("Message: " & ex.Message) : TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        Try
            TowAdminGlobal.AppendSB("Step 4 of 4")
            ' Stamps the version row as VERSION_DB 144 and VERSION_BUILD 13, logged as 4.144.13.
            ' The leading 4 of the logged version is never written by these UPDATEs.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 13, VERSION_DB = 144 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Database Updated to 4.144.13")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.141.12 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try
        ' Continues the chain into the 4.144.13 to 4.145.14 update. That update relies on the
        ' tbl_PROPERTY created in step 3 above.
        MyUpdateProgressBar("Update_4_144_13")
        Update_4_144_13()
    End Sub
#End Region

End Class
