Imports System.Data.OleDb
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports System.Data.SqlClient


Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the schema from 4.159.32 to 4.160.33, then calls Update_4_160_33 to continue the
    ''' chain. Each step's Try catches every exception, so a failed step is logged and the next step
    ''' still runs.
    ''' </summary>
    Private Sub Update_4_159_32()

        AppendSB("Updating Database: 4.159.32 to 4.160.33")
        LocalLogGSB()

        ' V4.160.33 - ADD Version PK
        Try
            AppendSB("Step 1 of 5")
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Update statements in both methods select the version row with VERSION_ID = 1, so
            ' that row must keep id 1 once this column becomes the key.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_ID COUNTER PRIMARY KEY"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.159.32 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 5")
            AppendSB("Create New...")
            LocalLogGSB()
            ' If CREATE throws, for example because tbl_SECLOG already exists, the ALTER
            ' statements below are skipped and the table keeps whatever defaults it had.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_SECLOG (SECLOG_ID COUNTER PRIMARY KEY, SECLOG_DATE TEXT(255) NOT NULL, SECLOG_ALIAS TEXT(255) NOT NULL, SECLOG_FIELD TEXT(255) NOT NULL, SECLOG_OLDVALUE TEXT(255) NOT NULL, SECLOG_NEWVALUE TEXT(255) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_DATE TEXT(255) DEFAULT '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_ALIAS TEXT(255) DEFAULT '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_FIELD TEXT(255) DEFAULT '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_OLDVALUE TEXT(255) DEFAULT '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_NEWVALUE TEXT(255) DEFAULT '.'"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' This message is written for any exception in the block, not only when the table
            ' already exists; unless the table already exists, the exception text follows it.
            AppendSB("DBUEx: 4.159.32 (2) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 3 of 5")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' Update_4_158_31 already creates tbl_LIEN_SALE with LIEN_SALE_INVOICE and
            ' LIEN_SALE_REASON. On a database that came through that step, this ADD fails and the
            ' whole block ends at this line.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ADD COLUMN LIEN_SALE_INVOICE TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ADD COLUMN LIEN_SALE_REASON TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_INVOICE TEXT(50) DEFAULT "".""" ' A dot
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_REASON TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.159.32 (LS Additions Already Present)")
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 4 of 5")
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' RC_DATA_HASKEYS and RC_DATA_CONDITION are not in the CREATE TABLE for tbl_RC_DATA,
            ' so on such a database this block is where they first appear. If the first ADD
            ' throws, the second column and both defaults are skipped too.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_HASKEYS YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ADD COLUMN RC_DATA_CONDITION TEXT(10) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_HASKEYS YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_CONDITION TEXT(10) DEFAULT "".""" ' A dot
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.159.32 (RCD Additions Already Present)")
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 5 of 5")
            ' This runs even when earlier steps failed, so the stored version can read 4.160.33
            ' while parts of the schema are missing. If no row has VERSION_ID = 1, ExecuteNonQuery
            ' returns 0 without throwing, and the success line below is still logged.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 33, VERSION_DB = 160 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.160.33")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.159.32 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' The progress bar is labelled with the next step before that step starts.
        MyUpdateProgressBar("Update_4_160_33")
        Update_4_160_33()

    End Sub

    ''' <summary>
    ''' Moves the schema from 4.158.31 to 4.159.32 and then calls Update_4_159_32, so one call walks
    ''' an older database through every later version in order.
    ''' </summary>
    Private Sub Update_4_158_31()
        ' ### New Auction Sales Table 
        ' ### New EMAIL Table 
        ' ### New Lien Sale Table and Additions
        ' ### New Release Care Data Table and Additions

        AppendSB("Updating Database: 4.158.31 to 4.159.32")
        LocalLogGSB()

        ' The CREATE statements in this method declare no defaults. Each default is set by a
        ' separate ALTER COLUMN after the table exists, so the CREATE must stay first in its
        ' block.
        Try
            AppendSB("Step 1 of 5")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_AUCTION_SALE (AUCTION_SALE_ID COUNTER PRIMARY KEY, AUCTION_SALE_DATE DATETIME NOT NULL, AUCTION_SALE_WRITEOFF YESNO NOT NULL, AUCTION_SALE_AMOUNT DOUBLE NOT NULL, AUCTION_SALE_NAME TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Jet date literals use #...#. Date and amount columns get fixed defaults so that NOT
            ' NULL columns have a value when an insert leaves them out.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_WRITEOFF YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_AMOUNT DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_NAME TEXT(50) DEFAULT "".""" ' A ".", not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.158.31 (1) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 2 of 5")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_EMAIL (EMAIL_ID COUNTER PRIMARY KEY, EMAIL_FULLNAME TEXT(150) NOT NULL, EMAIL_EMAILADDRESS TEXT(75) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMAIL ALTER COLUMN EMAIL_FULLNAME TEXT(150) DEFAULT "".""" ' A ".", not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' If CREATE throws above, this address default is not applied to an existing
            ' tbl_EMAIL.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMAIL ALTER COLUMN EMAIL_EMAILADDRESS TEXT(75) DEFAULT ""Alias@Missing.Email""" ' A Properly Formed Defualt Email
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.158.31 (2) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 3 of 5")
            AppendSB("Create New...")
            LocalLogGSB()
            ' LIEN_SALE_INVOICE and LIEN_SALE_REASON are created here. The ADD COLUMN for the same
            ' names in Update_4_159_32 therefore throws on any database that went through this
            ' step.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_SALE (LIEN_SALE_ID COUNTER PRIMARY KEY, LIEN_SALE_INVOICE TEXT(50) NOT NULL, LIEN_SALE_DATE DATETIME NOT NULL, LIEN_SALE_AMOUNT DOUBLE NOT NULL, LIEN_SALE_BUYER_NAME TEXT(50) NOT NULL, LIEN_SALE_WRITEOFF YESNO NOT NULL, LIEN_SALE_REASON TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_INVOICE TEXT(50) DEFAULT "".""" ' A "." , not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_AMOUNT DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_BUYER_NAME TEXT(50) DEFAULT "".""" ' A "." , not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_WRITEOFF YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_REASON TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.158.31 (3) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 4 of 5")
            AppendSB("Create New...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_RC_DATA (RC_DATA_ID COUNTER PRIMARY KEY, RC_DATA_ACCT_REFERENCE TEXT(50) NOT NULL, RC_DATA_DEPT_RECORD TEXT(50) NOT NULL, RC_DATA_REASON_CODE TEXT(50) NOT NULL, RC_DATA_PD_CODE TEXT(50) NOT NULL, RC_DATA_ZONE_NUMBER TEXT(50) NOT NULL, RC_DATA_DSP_CALL TEXT(50) NOT NULL, RC_DATA_IMP_INVOICE TEXT(50) NOT NULL, RC_DATA_STD_INVOICE TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            AppendSB("Create Attributes...")
            LocalLogGSB()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_ACCT_REFERENCE TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_DEPT_RECORD TEXT(50) DEFAULT "".""" ' A dot, not a quote 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_REASON_CODE TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_PD_CODE TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_ZONE_NUMBER TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_DSP_CALL TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_IMP_INVOICE TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_STD_INVOICE TEXT(50) DEFAULT "".""" ' A dot, not a quote
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.158.31 (4) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            AppendSB("Step 5 of 5")
            ' The version is written whether or not steps 1 to 4 succeeded.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 32, VERSION_DB = 159 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.159.32")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.158.31 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Update_4_159_32 runs even if this version update failed.
        MyUpdateProgressBar("Update_4_159_32")
        Update_4_159_32()

    End Sub

End Class
