' Applies schema upgrades that take the database from 4.156.29 to 4.158.31, one method per version
' step, by sending SQL text through the command objects of DA_tbl_VERSIONS. Update_4_156_29
' creates tbl_PAYMENTS_RECEIVED and adds a PAYMENT_RECEIVED_ID column of the same TEXT(24) size to
' the impound and transport payment tables. Update_4_157_30 then reshapes tbl_PAYMENTS_RECEIVED,
' adds billing, agency and commission columns, and creates three new tables. Each step runs inside
' its own Try, so a failed step is logged through AppendSB and LocalLogGSB and the next step still
' runs. The last step writes the new VERSION_DB and VERSION_BUILD into the row with VERSION_ID 1.
' The method then reports progress and calls the next update, so entering at Update_4_156_29 runs
' the whole chain in order.
Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Database Updates"

    ''' <summary>
    ''' Runs ten schema steps and then a version step, always in this order, and ends by calling
    ''' Update_4_158_31. Nothing here checks the current version first, so the caller must enter
    ''' only when the stored version is 4.157.30. Running it a second time would make most ALTER and
    ''' CREATE statements throw, and those errors are only logged.
    ''' </summary>
    Private Sub Update_4_157_30()
        'Function will update 4.157.30 to 4.158.31

        AppendSB("Updating Database: 4.157.30 to 4.158.31")
        ' Every group of AppendSB messages in this method is followed by a LocalLogGSB call, so
        ' progress is logged step by step rather than only at the end.
        LocalLogGSB()

        'Step 1: update tbl_PAYMENTS_RECEIVED
        Try
            ' Step 1 drops PAYMENT_APPLIED and BILLING_CODE, the two columns Update_4_156_29
            ' created on this table, and then adds three new ones. If either drop throws, for
            ' example because the column is already gone, none of the ADD or DEFAULT statements
            ' later in this step run.
            AppendSB("Step 1 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            ' The schema statements reuse the SelectCommand of the versions adapter by swapping
            ' its CommandText before each ExecuteNonQuery. The same command object serves every
            ' step in both methods, so each statement must set its text immediately before it
            ' runs.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED DROP COLUMN PAYMENT_APPLIED"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED DROP COLUMN BILLING_CODE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' The column is added as NOT NULL with no default, and the default is attached later
            ' by a separate ALTER COLUMN statement. Until that later statement runs, inserts that
            ' leave the column out have no value to fall back on.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ADD COLUMN PAYMENT_NAME TEXT(100) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ADD COLUMN PAYMENT_ACCOUNT_NAME TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' YESNO is the boolean column type in this SQL dialect, and its default is set to
            ' FALSE further down.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ADD COLUMN PAYMENT_ACCOUNT_TYPE YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' This second phase restates each new column's type together with a DEFAULT clause.
            ' The type written here must match the one used in the ADD, for example TEXT(100) for
            ' PAYMENT_NAME, or the ALTER would also change the column's size.
            AppendSB("Create Attributes...")
            LocalLogGSB()

            ' The doubled quotes in the VB string produce DEFAULT "." in the SQL. "." is the
            ' placeholder default used for text columns throughout these updates.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_NAME TEXT(100) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_ACCOUNT_NAME TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_ACCOUNT_TYPE YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' The number in parentheses identifies the failing step in the log. After logging,
            ' execution falls through to step 2 whether or not any statement in step 1 succeeded.
            AppendSB("DBUEx: 4.157.30 (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 2: Update tbl_AGENCY
        Try
            ' Step 2 adds the boolean AGENCY_FLAT to tbl_AGENCY and gives it a FALSE default.
            AppendSB("Step 2 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AGENCY ADD COLUMN AGENCY_FLAT YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AGENCY ALTER COLUMN AGENCY_FLAT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' A failure here is logged and the method carries on with step 3.
            AppendSB("DBUEx: 4.157.30 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 3: update tbl_BILLING
        Try
            ' Step 3 adds seven columns to tbl_BILLING in one Try. A throw from any ADD skips the
            ' remaining ADDs and all seven DEFAULT statements, leaving earlier columns in this
            ' step without defaults.
            AppendSB("Step 3 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_EMAIL TEXT(75) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_SPID TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_COMPANY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' The pickup and drop rates use CURRENCY, while BILLING_DISCOUNT uses DOUBLE, so the
            ' discount is stored as a floating-point value rather than a money amount.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_PICKUP_RATE CURRENCY NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_DROP_RATE CURRENCY NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_DISCOUNT DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ADD COLUMN BILLING_ACCT_REP TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            ' Text columns get "." as their default and numeric columns get 0. For example, a
            ' billing row inserted with none of these columns would hold "." for BILLING_EMAIL and
            ' 0 for BILLING_PICKUP_RATE.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_EMAIL TEXT(75) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_SPID TEXT(25) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_COMPANY TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_PICKUP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_DROP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_DISCOUNT DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_BILLING ALTER COLUMN BILLING_ACCT_REP TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' Logged as step 3 of this update; step 4 still runs.
            AppendSB("DBUEx: 4.157.30 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try


        'Step 4: Update tbl_CHARGES_IMPOUND
        Try
            ' Steps 4, 5, 9 and 10 add the same boolean CHARGE_COMMISSION column, defaulting to
            ' FALSE, to the impound and transport charge tables and to their template tables.
            ' Changing this column in one of them likely means changing it in all four.
            AppendSB("Step 4 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_CHARGES_IMPOUND ADD COLUMN CHARGE_COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_CHARGES_IMPOUND ALTER COLUMN CHARGE_COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' A failure in step 4 does not stop the transport table from getting the column in
            ' step 5.
            AppendSB("DBUEx: 4.157.30 (4)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 5: Update tbl_CHARGES_TRANSPORT
        Try
            ' Step 5 repeats the step 4 change for tbl_CHARGES_TRANSPORT.
            AppendSB("Step 5 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_CHARGES_TRANSPORT ADD COLUMN CHARGE_COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_CHARGES_TRANSPORT ALTER COLUMN CHARGE_COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.157.30 (5)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 6: Update Create tbl_COMMISSION
        Try
            ' Step 6 creates tbl_COMMISSION. If the table already exists, CREATE TABLE throws and
            ' none of the DEFAULT statements in this step run.
            AppendSB("Step 6 of 11")
            AppendSB("Create New...")
            LocalLogGSB()

            ' COUNTER makes COMMISSION_ID an auto-numbered key. COMMISSION_RATE_ID is a plain INT
            ' with no foreign key declared to tbl_COMMISSION_RATE, which is created in step 7
            ' after this table.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_COMMISSION " _
                & "(COMMISSION_ID COUNTER PRIMARY KEY, " _
                & "COMMISSION_INVOICE TEXT(50) NOT NULL, " _
                & "COMMISSION_DATE DATETIME NOT NULL, " _
                & "COMMISSION_DESCRIPTION TEXT(50) NOT NULL, " _
                & "COMMISSION_TYPE TEXT(3) NOT NULL, " _
                & "COMMISSION_AMOUNT CURRENCY NOT NULL, " _
                & "COMMISSION_RATE DOUBLE NOT NULL, " _
                & "COMMISSION_DUE CURRENCY NOT NULL, " _
                & "COMMISSION_RATE_ID INT NOT NULL, " _
                & "COMMISSION_DRIVER_ID TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            ' This table uses "UNKNOWN" as the text default for invoice and description, instead
            ' of the "." used elsewhere.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_INVOICE TEXT(50) DEFAULT ""UNKNOWN"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' The # delimiters mark a date literal, so a row inserted without a date gets January
            ' 1, 1901.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DESCRIPTION TEXT(50) DEFAULT ""UNKNOWN"""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' The "." default fits within COMMISSION_TYPE's three-character limit.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_TYPE TEXT(3) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_AMOUNT CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_RATE DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DUE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_RATE_ID INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DRIVER_ID TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' This text is logged for any exception in this step, including one thrown by a
            ' default statement after the table was created. The message and stack are
            ' recorded after it unless the table already exists.
            AppendSB("DBUEx: 4.157.30 (6) Table Already Exists")
            ' String.Contains is an ordinal, case-sensitive match on the provider's message text.
            ' A message worded differently, for example one that uses other capitalisation, is
            ' logged in full with its stack.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 7: Update Create tbl_COMMISSION_RATE
        Try
            ' Step 7 creates the rate table, which has an auto-numbered key, a description and a
            ' DOUBLE rate defaulting to 0.
            AppendSB("Step 7 of 11")
            AppendSB("Create New...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_COMMISSION_RATE " _
                & "(COMMISSION_RATE_ID COUNTER PRIMARY KEY, " _
                & "COMMISSION_RATE_DESCRIPTION TEXT(50) NOT NULL, " _
                & "COMMISSION_RATE_RATE DOUBLE NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION_RATE ALTER COLUMN COMMISSION_RATE_DESCRIPTION TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION_RATE ALTER COLUMN COMMISSION_RATE_RATE DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' Uses the same "already exists" filtering as step 6.
            AppendSB("DBUEx: 4.157.30 (7) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 8: update Create tbl_PRINT_LOG
        Try
            ' Step 8 creates tbl_PRINT_LOG, which stores a date, an invoice and a report
            ' identifier of up to 255 characters for each entry.
            AppendSB("Step 8 of 11")
            AppendSB("Create New...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_LOG " _
                & "(PRINT_LOG_ID COUNTER PRIMARY KEY, " _
                & "PRINT_LOG_DATE DATETIME NOT NULL, " _
                & "PRINT_LOG_INVOICE TEXT(50) NOT NULL, " _
                & "PRINT_LOG_REPORT_ID TEXT(255) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            ' The print log date defaults to the same January 1, 1901 value that is used for the
            ' commission and payment dates.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_INVOICE TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_REPORT_ID TEXT(255) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' Uses the same filtering as steps 6 and 7, so an existing table is logged without its
            ' stack.
            AppendSB("DBUEx: 4.157.30 (8) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 9: update tbl_TEMPLATE_CHARGES_IMPOUND
        Try
            ' Step 9 gives the impound template table the same CHARGE_COMMISSION column as step 4.
            AppendSB("Step 9 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ADD COLUMN CHARGE_COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.157.30 (9)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 10: Update tbl_TEMPLATE_CHARGES_TRANSPORT
        Try
            ' Step 10 does the same for the transport template table, completing the set of four
            ' charge tables.
            AppendSB("Step 10 of 11")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ADD COLUMN CHARGE_COMMISSION YESNO NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_COMMISSION YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.157.30 (10)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 11: Set new Database version number
        Try
            ' Step 11 uses the adapter's UpdateCommand instead of SelectCommand. It runs whether
            ' or not steps 1 to 10 succeeded, so the version row can read 4.158.31 even after a
            ' logged failure.
            AppendSB("Step 11 of 11")
            ' Only the single row with VERSION_ID 1 is changed. It is set to VERSION_DB 158 and
            ' VERSION_BUILD 31, which are the numbers in the name of the next method,
            ' Update_4_158_31.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 31, VERSION_DB = 158 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.158.31")
            LocalLogGSB()
        Catch ex As Exception
            ' Even if writing the version fails, the chain still continues into the next update
            ' below.
            AppendSB("DBUEx: 4.157.30 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Progress is reported with the name of the update that is about to run, not the one that
        ' just finished.
        MyUpdateProgressBar("Update_4_158_31")
        ' The next update is called directly from here, so each version step adds one frame to the
        ' call stack and the chain returns only after the last update has finished.
        Update_4_158_31()
    End Sub

    ''' <summary>
    ''' Runs three schema steps and a version step, then calls Update_4_157_30, with the same
    ''' per-step error handling as that method. Tracing the chain from a database at 4.156.29: this
    ''' method writes 157/30, the next one writes 158/31, and then Update_4_158_31 runs.
    ''' </summary>
    Private Sub Update_4_156_29()
        'Function will update 4.156.29 to 4.157.30

        AppendSB("Updating Database: 4.156.29 to 4.157.30")
        LocalLogGSB()

        'Step 1: Create tbl_PAYMENTS_RECEIVED
        Try
            ' Step 1 creates tbl_PAYMENTS_RECEIVED and then sets a default on every column except
            ' the key.
            AppendSB("Step 1 of 4")
            AppendSB("Create New...")
            LocalLogGSB()

            ' PAYMENT_ID is a TEXT(24) key, not a COUNTER, so every insert must supply its own
            ' unique identifier. Steps 2 and 3 add PAYMENT_RECEIVED_ID columns of the same
            ' TEXT(24) size to hold these values, with no foreign key declared.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PAYMENTS_RECEIVED " _
                & "(PAYMENT_ID TEXT(24) PRIMARY KEY, " _
                & "PAYMENT_DATE DATETIME NOT NULL, " _
                & "PAYMENT_AMOUNT CURRENCY NOT NULL, " _
                & "PAYMENT_TYPE TEXT(50) NOT NULL, " _
                & "PAYMENT_REFERENCE_NUMBER TEXT(50) NOT NULL, " _
                & "PAYMENT_CASHIER TEXT(100) NOT NULL, " _
                & "PAYMENT_APPLIED CURRENCY NOT NULL, " _
                & "INVOICE_NUMBER TEXT(50) NOT NULL, " _
                & "BILLING_CODE TEXT(50) NOT NULL)"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            ' Dates default to January 1, 1901, and amounts default to 0.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_AMOUNT CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_TYPE TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_REFERENCE_NUMBER TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_CASHIER TEXT(100) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' PAYMENT_APPLIED and BILLING_CODE receive defaults here, but step 1 of
            ' Update_4_157_30 drops both columns.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_APPLIED CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN INVOICE_NUMBER TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN BILLING_CODE TEXT(50) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' This text is logged for any failure in this step, with the message and stack unless
            ' the table already exists. If the table already existed, its default statements
            ' below are not run.
            AppendSB("DBUEx: 4.156.29 (1) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 2: Update tbl_PAYMENTS_IMPOUND
        Try
            ' Step 2 adds PAYMENT_RECEIVED_ID to the impound payment table, with "." as its
            ' default.
            AppendSB("Step 2 of 4")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_IMPOUND ADD COLUMN PAYMENT_RECEIVED_ID TEXT(24) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_IMPOUND ALTER COLUMN PAYMENT_RECEIVED_ID TEXT(24) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' A failure here is logged, and step 3 still runs for the transport table.
            AppendSB("DBUEx: 4.156.29 (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 3: Update tbl_PAYMENTS_TRANSPORT
        Try
            ' Step 3 mirrors step 2 for tbl_PAYMENTS_TRANSPORT.
            AppendSB("Step 3 of 4")
            AppendSB("Create Additions...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_TRANSPORT ADD COLUMN PAYMENT_RECEIVED_ID TEXT(24) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()

            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_TRANSPORT ALTER COLUMN PAYMENT_RECEIVED_ID TEXT(24) DEFAULT ""."""
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            AppendSB("DBUEx: 4.156.29 (3)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        'Step 4: Set new Database version number
        Try
            ' As in the later update, the version row is written whether or not steps 1 to 3
            ' succeeded.
            AppendSB("Step 4 of 4")
            ' It writes VERSION_DB 157 and VERSION_BUILD 30, matching the name of Update_4_157_30,
            ' which is called next.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 30, VERSION_DB = 157 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            AppendSB("Database Updated to 4.157.30")
            LocalLogGSB()
        Catch ex As Exception
            AppendSB("DBUEx: 4.156.29 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Reports the update that is about to run, then hands control to it.
        MyUpdateProgressBar("Update_4_157_30")
        Update_4_157_30()
    End Sub

#End Region

End Class
