Imports System.Data.OleDb

Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf

Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents.Fixed.Model.Editing
Imports Telerik.Windows.Documents.Fixed.Model.Editing.Flow
Imports Telerik.Windows.Documents.Fixed.Model.Resources

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Upgrades the database from 4.146.18 to 4.147.19 in eight steps. Each step has its own Try,
    ''' so a failure is logged and the next step still runs. The version row in step 8 and the call
    ''' to the next upgrade are reached whatever happened in steps 1 to 7.
    ''' </summary>
    Private Sub Update_4_146_18()
        'UPDATE: DB ONLY
        AppendSB("Updating Database: 4.146.18 to 4.147.19")
        ' The banner goes to AppendSB and LocalLogGSB is called before any SQL runs, so whatever
        ' the steps below log comes after this line. Every group of AppendSB calls in this method,
        ' the catch blocks included, ends with a LocalLogGSB call. A status line added later
        ' should keep that pairing so it is handed on at the same point as the lines around it.
        LocalLogGSB()

        ' Statements that ran before a failure in this block are not undone here. The CREATE and
        ' its ALTERs share one Try, so if CREATE throws, none of the defaults below are applied.
        ' If an ALTER throws partway through, the later ALTERs in the block are skipped, and a
        ' second run stops at the CREATE again.
        Try
            ' The step labels are hard-coded as "n of 8". Adding or removing a step means
            ' renumbering every label and the catch texts that carry the step number.
            AppendSB("Step 1 of 8")

            'TABLE ADD: tbl_DLSDATA
            AppendSB("Create New...")
            ' Nothing in this method opens or checks a connection. Every ExecuteNonQuery relies on
            ' the connection behind DA_tbl_VERSIONS' commands already being open. On a closed
            ' connection OleDbCommand.ExecuteNonQuery throws InvalidOperationException. Step 1's
            ' catch would log it, and each later step would hit the same error and log it in turn.
            LocalLogGSB()
            ' The adapter's SelectCommand is used as a plain command for DDL and its text is
            ' overwritten each time. When this method ends it holds the last ALTER, not a select.
            ' Any later fill through this adapter has to set its text again first.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DLSDATA (DLSDATA_ROWID COUNTER PRIMARY KEY, DLSDATA_SEARCHID INT NOT NULL, DLSDATA_INVOICE TEXT(50) NOT NULL, DLSDATA_VIN TEXT(50) NOT NULL, DLSDATA_LICENSE TEXT(50) NOT NULL, DLSDATA_MAKE TEXT(50) NOT NULL, DLSDATA_MODEL TEXT(50) NOT NULL, DLSDATA_YEAR TEXT(50) NOT NULL, DLSDATA_STATUS INT NOT NULL, DLSDATA_FILENAMELOC TEXT(255) NOT NULL, DLSDATA_DATE_UPLOAD DATETIME NOT NULL, DLSDATA_DATE_DOWNLOAD DATETIME NOT NULL, DLSDATA_DATE_PROCESSED DATETIME NOT NULL, DLSDATA_PRIORITYTYPE TEXT(50) NOT NULL, DLSDATA_PLATETYPE TEXT(10) NOT NULL)"
            ' COUNTER makes DLSDATA_ROWID an auto-numbered key, so inserts leave it out and Jet
            ' assigns the next value. In Jet SQL, INT is a 32-bit long integer, used here for
            ' DLSDATA_SEARCHID and DLSDATA_STATUS. All other columns are NOT NULL, so an insert
            ' must give each one a value or rely on the defaults set below. An explicit NULL is
            ' still rejected once those defaults exist.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' The defaults are added one column at a time after the CREATE, not inside it. A
            ' default only applies to rows inserted later. The table was just created and has no
            ' rows, so the defaults change no stored data.
            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Jet's ALTER COLUMN restates the type along with the default. Each ALTER must repeat
            ' the exact type and size from the CREATE, or it redefines the column. For example,
            ' TEXT(10) written here for DLSDATA_PLATETYPE stays 10, but TEXT(5) would resize it.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_SEARCHID INT DEFAULT 0"
            ' ExecuteNonQuery returns an affected-row count, which means nothing for DDL. Every
            ' call in this method discards it, so success is judged only by whether an exception
            ' is thrown.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Each doubled quote in the VB string becomes a single quote character in the SQL
            ' text. Jet accepts the double-quoted result as a text literal.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_INVOICE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            ' DLSDATA_INVOICE, VIN, LICENSE, MAKE, MODEL and YEAR all get the one-character "."
            ' default. Code reading these columns sees "." rather than NULL or an empty string for
            ' a value that was never supplied. CleanData_SQL in this class treats "." in
            ' COMPANY_NAME as a placeholder in the same way.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_VIN TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_LICENSE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_MAKE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_MODEL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            ' DLSDATA_YEAR is TEXT(50), not a number, so its default is the text "." like the
            ' other text columns, not 0. Years are stored and compared as strings: "10" sorts
            ' before "9", and a numeric comparison needs a conversion first.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_STATUS INT DEFAULT 0"
            ' DLSDATA_STATUS is an INT defaulting to 0, so a row inserted without a status starts
            ' at 0. No CHECK or lookup is declared, so any 32-bit integer is accepted.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_FILENAMELOC TEXT(255) DEFAULT "".""" ' DEFAULT "."
            ' DLSDATA_FILENAMELOC is the widest column in this table at TEXT(255). Writing a
            ' longer string to it fails the statement; the text is not stored cut short.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' #...# is the Jet date literal. With day and month both 1, the month/day order in the
            ' literal does not matter.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_UPLOAD DATETIME DEFAULT #1/1/1901#"
            ' DLSDATA_DATE_UPLOAD, DOWNLOAD and PROCESSED share one default date. A row inserted
            ' without them shows that date, not NULL. Code that tests whether such a date was ever
            ' set must compare against that literal, not check for NULL.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_DOWNLOAD DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_PROCESSED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' DLSDATA_PRIORITYTYPE is free text with a "." default. Nothing in the DDL limits it
            ' to a fixed set of values.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_PRIORITYTYPE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' DLSDATA_PLATETYPE is the narrowest text column here, TEXT(10). Its one-character
            ' default fits.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_PLATETYPE TEXT(10) DEFAULT "".""" ' DEFAULT "."
            ' This is the last statement of step 1. When every statement in the block succeeds,
            ' step 1 logs only its own status lines, and control goes on to step 2.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Every exception from this block ends up here, not only a duplicate table. The
            ' exception message and stack are logged, as in steps 2 and 8, unless the table
            ' already exists.
            AppendSB("DBUEx: 4.146.18 (1) Table Already Exists")
            ' In a single-line VB If, every statement after Then that is joined by colons belongs
            ' to the If. Both the Message and the Stack lines are skipped when the text matches.
            ' Splitting this into a block If changes which lines are conditional. String.Contains
            ' is an ordinal, case-sensitive test. A message like "Table 'tbl_DLSDATA' already
            ' exists." matches and logs just the fixed line. A text with different capitals or
            ' wording, such as a syntax error from an ALTER, adds both detail lines.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            ' LocalLogGSB runs after this catch's log lines, as in every other catch in this
            ' method. Execution then goes on to step 2.
            LocalLogGSB()
        End Try

        ' Step 2 changes the existing tbl_IMPOUNDS rather than creating a table. On a second run,
        ' ADD COLUMN throws because CERTIFIED_MAIL already exists. The UPDATE and both ALTERs
        ' after it are skipped for that run, which leaves the column exactly as the first run made
        ' it.
        Try
            AppendSB("Step 2 of 8")

            'TABLE UPDATE: tbl_IMPOUNDS
            AppendSB("Create Additions...")
            LocalLogGSB()
            ' CERTIFIED_MAIL is added to tbl_IMPOUNDS with the same type and size it gets in
            ' tbl_TEMPLATE_IMPOUNDS in step 6. The two definitions must stay alike.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN CERTIFIED_MAIL TEXT(50)"
            ' The column is first added without NOT NULL, so every existing row holds NULL in it.
            ' Declaring it NOT NULL at this point would give those existing rows no valid value,
            ' so the constraint comes only after the rows are filled.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Fills the rows the ADD left empty. With three existing impound rows, all three hold
            ' NULL after the ADD, and all three hold "." after this UPDATE. Rows that already have
            ' a value are left untouched by the IS NULL condition.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "UPDATE tbl_IMPOUNDS SET CERTIFIED_MAIL = ""."" WHERE CERTIFIED_MAIL IS NULL"
            ' This UPDATE has to finish before the NOT NULL change below. If the order were
            ' swapped, rows still NULL would conflict with the new constraint and the statement
            ' would throw, skipping the rest of step 2.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Adds NOT NULL now that no row holds NULL. Rows inserted after this must supply
            ' CERTIFIED_MAIL or get it from the default set next.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN CERTIFIED_MAIL TEXT(50) NOT NULL"
            ' If this statement throws, the catch logs it, and the column keeps the "." values but
            ' has neither NOT NULL nor a default.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default is set as a second statement after the column exists. If the ADD COLUMN
            ' above throws, this line is skipped and the column has no default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN CERTIFIED_MAIL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            ' After this, a new impound inserted without CERTIFIED_MAIL gets ".". That matches the
            ' value the UPDATE gave the existing rows, so old and new rows use the same
            ' placeholder.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' This step alters an existing table instead of creating one, so the catch logs the
            ' exception message and stack rather than assuming the table exists.
            AppendSB("DBUEx: 4.146.18 (2)")
            ' The message is always logged here, with no "already exists" filter. A
            ' duplicate-column error on a rerun is reported in full, Message and Stack lines
            ' included.
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' As in the other catches, LocalLogGSB follows the log lines. Step 3 runs next
            ' whatever happened in step 2.
            LocalLogGSB()
        End Try

        ' Steps 3 to 7 each create one new table and then its defaults, and none of them depends
        ' on another. If one step fails, the tables of the other steps are still created.
        Try
            AppendSB("Step 3 of 8")

            'TABLE ADD: tbl_TEMPLATE_CHARGES_IMPOUND
            AppendSB("Create New...")
            LocalLogGSB()
            ' CHARGE_ID is a COUNTER key, so one TEMPLATE_NAME can own many charge rows. This
            ' differs from the dispatch, impound and transport templates, which use TEMPLATE_NAME
            ' itself as the key.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_CHARGES_IMPOUND (CHARGE_ID COUNTER PRIMARY KEY, TEMPLATE_NAME TEXT(50) NOT NULL, CHARGE_CODE TEXT(50) NOT NULL, CHARGE_DESCRIPTION TEXT(50) NOT NULL, CHARGE_BASE_RATE CURRENCY NOT NULL, CHARGE_QTY SINGLE NOT NULL, CHARGE_TAX_RATE SINGLE NOT NULL)"
            ' Each charge row carries its own base rate, quantity and tax rate. SINGLE allows a
            ' fractional quantity such as 1.5. The DDL declares no foreign key from TEMPLATE_NAME
            ' to any template table.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The default here is the text "0", not a number, because TEMPLATE_NAME is a TEXT
            ' column.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN TEMPLATE_NAME TEXT(50) DEFAULT ""0""" ' DEFAULT "0"
            ' Because no REFERENCES clause is declared, Jet accepts charge rows for a
            ' TEMPLATE_NAME that has no matching template row. Rows inserted without a name
            ' default to "0", and all such rows share that name.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_CODE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_DESCRIPTION TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' CURRENCY is Jet's fixed-point money type with four decimal places. SINGLE, used for
            ' quantity and tax rate, is a binary float, so values like 0.0825 are stored
            ' approximately.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_BASE_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' With quantity, base rate and tax rate all defaulting to 0, a charge row inserted
            ' with only its name, code and description carries zero for every amount.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_QTY SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' This is the last of the six defaults for tbl_TEMPLATE_CHARGES_IMPOUND. They run in
            ' column order, so a failure partway leaves the columns before it with defaults and
            ' the ones after it without.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_TAX_RATE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' When the CREATE fails because the table exists, none of the six ALTERs above run.
            ' The "already exists" filter then keeps the log to this one fixed line.
            AppendSB("DBUEx: 4.146.18 (3) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            ' Step 4 runs next, so this table's failure has no effect on creating
            ' tbl_TEMPLATE_CHARGES_TRANSPORT.
            LocalLogGSB()
        End Try

        Try
            ' Step 4 mirrors step 3 for transports. Its table name is singular,
            ' tbl_TEMPLATE_CHARGES_TRANSPORT, while step 7 creates tbl_TEMPLATE_TRANSPORTS, so
            ' queries must use each name exactly as written.
            AppendSB("Step 4 of 8")

            'TABLE ADD: tbl_TEMPLATE_CHARGES_TRANSPORT
            AppendSB("Create New...")
            LocalLogGSB()
            ' Same columns, sizes and defaults as tbl_TEMPLATE_CHARGES_IMPOUND in step 3. A change
            ' to one charge template table belongs in both.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_CHARGES_TRANSPORT (CHARGE_ID COUNTER PRIMARY KEY, TEMPLATE_NAME TEXT(50) NOT NULL, CHARGE_CODE TEXT(50) NOT NULL, CHARGE_DESCRIPTION TEXT(50) NOT NULL, CHARGE_BASE_RATE CURRENCY NOT NULL, CHARGE_QTY SINGLE NOT NULL, CHARGE_TAX_RATE SINGLE NOT NULL)"
            ' A rerun stops here with Jet's "already exists" error, and the six ALTERs below are
            ' not tried again.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' The TEMPLATE_NAME default is the text "0", the same as in
            ' tbl_TEMPLATE_CHARGES_IMPOUND.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN TEMPLATE_NAME TEXT(50) DEFAULT ""0""" ' DEFAULT "0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_CODE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_DESCRIPTION TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_BASE_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_QTY SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_TAX_RATE SINGLE DEFAULT 0"
            ' This is the last default of step 4. Control then passes to step 5 whether or not any
            ' statement failed.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' The fixed line says the table exists even when the CREATE succeeded and an ALTER
            ' failed. In that case only the extra Message and Stack lines show that the real cause
            ' was different.
            AppendSB("DBUEx: 4.146.18 (4) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            ' Step 5 builds the dispatch template, with one row per template name and the same
            ' kind of fields as a dispatch record.
            AppendSB("Step 5 of 8")

            'TABLE ADD: tbl_TEMPLATE_DISPATCH
            AppendSB("Create New...")
            LocalLogGSB()
            ' TEMPLATE_NAME is the primary key, so there is one dispatch template per name and
            ' inserting a name that already exists fails. Because it is the key, it gets no
            ' default below.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_DISPATCH (TEMPLATE_NAME TEXT(50) PRIMARY KEY, INVOICE_NUMBER TEXT(50) NOT NULL, CALL_TIME DATETIME NOT NULL, PICKUP_TIME_REQUESTED DATETIME NOT NULL, PICKUP_TIME_ESTIMATED DATETIME NOT NULL, PICKUP_TIME_ACTUAL DATETIME NOT NULL, DROP_TIME_ESTIMATED DATETIME NOT NULL, DROP_TIME_ACTUAL DATETIME NOT NULL, ESTIMATED_TRANSIT_TIME SINGLE NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_CODE TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, CONTACT_NAME TEXT(50) NOT NULL, CONTACT_PHONE TEXT(50) NOT NULL, PICKUP_LOCATION TEXT(110) NOT NULL, PICKUP_ADDRESS TEXT(50) NOT NULL, PICKUP_CITY TEXT(50) NOT NULL, PICKUP_STATE TEXT(2) NOT NULL, PICKUP_ZIP TEXT(10) NOT NULL, DROP_LOCATION TEXT(50) NOT NULL, DROP_ADDRESS TEXT(50) NOT NULL, DROP_CITY TEXT(50) NOT NULL, DROP_STATE TEXT(2) NOT NULL, DROP_ZIP TEXT(10) NOT NULL, TOTAL_DISTANCE SINGLE NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, TAX_RATE SINGLE NOT NULL, BASE_RATE CURRENCY NOT NULL, EXTRA_MILES SINGLE NOT NULL, EXTRA_MILES_RATE CURRENCY NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, CURRENT_STATUS TEXT(20) NOT NULL, DISPATCH_COMPLETE YESNO NOT NULL, QUEUE_ORDER_CURRENT SINGLE NOT NULL, QUEUE_ORDER_NEW SINGLE NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL)"
            ' A TEXT primary key makes Jet keep a unique index on TEMPLATE_NAME. Renaming a
            ' template means changing its key. Names that differ only in letter case may count as
            ' duplicates, since Jet text comparison ignores case.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' "NONE" is the invoice number a template row gets when the insert does not supply
            ' one.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN INVOICE_NUMBER TEXT(50) DEFAULT ""NONE""" ' DEFAULT "NONE"
            ' CALL_TIME and the five pickup and drop time columns below all share one default
            ' date. A template saved without times holds that date in each of them, not NULL.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CALL_TIME DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_TIME_REQUESTED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' ESTIMATED_TRANSIT_TIME is SINGLE with default 0. The DDL fixes no unit for the
            ' stored number.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ESTIMATED_TRANSIT_TIME SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' COMPANY_NAME defaults to ".", the placeholder that CleanData_SQL replaces with
            ' CompanyName1. CleanData_SQL only updates tbl_IMPOUNDS, tbl_TRANSPORTS and
            ' tbl_DISPATCH, so template rows keep their ".".
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' EMPLOYEE_CODE, TRUCK_NUMBER and CURRENT_STATUS default to "UNASSIGNED" instead of
            ' ".". CURRENT_STATUS is only TEXT(20), which this 10-character default fits.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EMPLOYEE_CODE TEXT(50) DEFAULT ""UNASSIGNED""" ' DEFAULT "UNASSIGNED"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' TRUCK_NUMBER also defaults to "UNASSIGNED", so a template saved without a truck
            ' reads the same as one saved without an employee.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT ""UNASSIGNED""" ' DEFAULT "UNASSIGNED"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CONTACT_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CONTACT_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' PICKUP_LOCATION is TEXT(110) while DROP_LOCATION is TEXT(50). The size must be
            ' repeated exactly as 110 in this ALTER.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_LOCATION TEXT(110) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' A two-character state column takes the one-character "." default. The same holds for
            ' the 2-character STATE columns in steps 6 and 7.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' TEXT(10) holds a nine-digit ZIP with its hyphen, five digits, a hyphen and four
            ' digits, exactly 10 characters. Anything longer fails the insert.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_LOCATION TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TOTAL_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' BILLING_NAME is TEXT(150), wider than the other name columns. The impound and
            ' transport templates declare the same size.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' TAX_RATE is SINGLE, so it is stored as a binary float like the charge tax rates in
            ' steps 3 and 4.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN BASE_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' EXTRA_MILES is a SINGLE count of miles, while EXTRA_MILES_RATE below is CURRENCY.
            ' Both default to 0, so a template without them adds nothing for extra miles.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EXTRA_MILES SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EXTRA_MILES_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' VEHICLE_LICENSE_STATE is TEXT(50), unlike the two-character PICKUP_STATE and
            ' DROP_STATE. The size here must stay 50.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' 255 is the largest size a Jet TEXT column takes, so COMMENTS is already at the
            ' limit.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN COMMENTS TEXT(255) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CURRENT_STATUS TEXT(20) DEFAULT ""UNASSIGNED""" ' DEFAULT "UNASSIGNED"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' YESNO columns take FALSE as the default. An omitted flag reads as false, not null.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DISPATCH_COMPLETE YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' QUEUE_ORDER_CURRENT and QUEUE_ORDER_NEW are SINGLE with default 0 and no unique
            ' index. Two templates inserted without an order both hold 0, and the table allows
            ' that tie.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN QUEUE_ORDER_CURRENT SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN QUEUE_ORDER_NEW SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' PICKUP_RATE and DROP_RATE are CURRENCY, while the matching distance columns above
            ' are SINGLE. Each pair needs its own type repeated in these ALTERs.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_RATE CURRENCY DEFAULT 0"
            ' This is the last default of step 5. If an earlier ALTER throws, for example the one
            ' for PICKUP_STATE, then PICKUP_ZIP through DROP_RATE keep no default while the table
            ' remains. A rerun stops at the CREATE, so this method never adds those defaults
            ' afterwards.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Any exception in step 5 is logged under the same fixed text as a duplicate table.
            ' Only the message lines show which statement failed.
            AppendSB("DBUEx: 4.146.18 (5) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            ' Step 6 builds the impound template. It holds the most columns of the templates made
            ' here, including three owner-style groups prefixed RO_, LO_ and SO_.
            AppendSB("Step 6 of 8")

            'TABLE ADD: tbl_TEMPLATE_IMPOUNDS
            AppendSB("Create New...")
            LocalLogGSB()
            ' TEMPLATE_NAME is the primary key, with one impound template per name. The last
            ' column, CERTIFIED_MAIL, mirrors the column added to tbl_IMPOUNDS in step 2.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_IMPOUNDS (TEMPLATE_NAME TEXT(50) PRIMARY KEY, CALL_NUMBER TEXT(50) NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_NAME TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, IMPOUND_START DATETIME NOT NULL, IMPOUND_END DATETIME NOT NULL, IMPOUND_LOC TEXT(110) NOT NULL, IMPOUND_LOC_ST_ADD TEXT(50) NOT NULL, IMPOUND_LOC_CITY TEXT(50) NOT NULL, IMPOUND_LOC_STATE TEXT(2) NOT NULL, IMPOUND_LOC_ZIP TEXT(10) NOT NULL, AGENCY_NAME TEXT(50) NOT NULL, AGENCY_HOURLY_RATE CURRENCY NOT NULL, AGENCY_DAILY_RATE CURRENCY NOT NULL, AGENT_NAME TEXT(50) NOT NULL, PRIVATE_TOW YESNO NOT NULL, TAX_RATE SINGLE NOT NULL, HOLD_TIME SINGLE NOT NULL, STORAGE_LOT TEXT(50) NOT NULL, REMOVE_STORAGE SINGLE NOT NULL, NO_STORAGE_LIMIT YESNO NOT NULL, ABANDONED YESNO NOT NULL, AVR_RETURNED DATETIME NOT NULL, PRINT_NOI YESNO NOT NULL, PRINT_NOCAS YESNO NOT NULL, PRINT_AVR YESNO NOT NULL, AUCTION_ADVERTISED DATETIME NOT NULL, AUCTION_DATE DATETIME NOT NULL, AUCTION_NAME TEXT(50) NOT NULL, AUCTION_NAME_PHONE TEXT(50) NOT NULL, AUCTION_NAME_STREET TEXT(25) NOT NULL, AUCTION_NAME_CITY TEXT(20) NOT NULL, AUCTION_NAME_STATE TEXT(2) NOT NULL, AUCTION_NAME_ZIP TEXT(10) NOT NULL, AUCTION_DRIVER_LICENSE TEXT(30) NOT NULL, RELEASE_DATE DATETIME NOT NULL, RELEASE_NAME TEXT(50) NOT NULL, RELEASE_NAME_PHONE TEXT(50) NOT NULL, RELEASE_NAME_STREET TEXT(25) NOT NULL, RELEASE_NAME_CITY TEXT(20) NOT NULL, RELEASE_NAME_STATE TEXT(2) NOT NULL, RELEASE_NAME_ZIP TEXT(10) NOT NULL, RELEASE_DRIVER_LICENSE TEXT(30) NOT NULL, REMOVE_INVENTORY YESNO NOT NULL, PAYMENT_DEPOSIT YESNO NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, COURT_NAME TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, AUTHORIZED_AGENT TEXT(50) NOT NULL, RO_NAME TEXT(50) NOT NULL, RO_ADDRESS TEXT(50) NOT NULL, RO_CITY TEXT(50) NOT NULL, RO_STATE TEXT(50) NOT NULL, RO_ZIP TEXT(50) NOT NULL, RO_PHONE TEXT(50) NOT NULL, LO_NAME TEXT(50) NOT NULL, LO_ADDRESS TEXT(50) NOT NULL, LO_CITY TEXT(50) NOT NULL, LO_STATE TEXT(50) NOT NULL, LO_ZIP TEXT(50) NOT NULL, LO_PHONE TEXT(50) NOT NULL, SO_NAME TEXT(50) NOT NULL, SO_ADDRESS TEXT(50) NOT NULL, SO_CITY TEXT(50) NOT NULL, SO_STATE TEXT(50) NOT NULL, SO_ZIP TEXT(50) NOT NULL, SO_PHONE TEXT(50) NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, OFFICER_NAME TEXT(50) NOT NULL, OFFICER_BADGE TEXT(15) NOT NULL, INCIDENT_NUMBER TEXT(30) NOT NULL, INFRACTION_NUMBER TEXT(30) NOT NULL, RFI TEXT(255) NOT NULL, COLLECTIONS CURRENCY NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL, SALVAGE_VALUE CURRENCY NOT NULL, VEHICLE_ENGINE_NUMBER TEXT(50) NOT NULL, RELEASE_ALIAS TEXT(255) NOT NULL, CERTIFIED_MAIL TEXT(50) NOT NULL)"
            ' IMPOUND_LOC_STATE and the auction and release STATE columns are TEXT(2), while
            ' RO_STATE, LO_STATE and SO_STATE are TEXT(50). The ZIP columns of those three groups
            ' are TEXT(50) as well, not TEXT(10).
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' CALL_NUMBER defaults to "NONE", matching INVOICE_NUMBER in the dispatch template and
            ' CALL_NUMBER in the transport template.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN CALL_NUMBER TEXT(50) DEFAULT ""NONE""" ' DEFAULT "NONE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' tbl_TEMPLATE_IMPOUNDS is not among the tables CleanData_SQL updates, so a "." in
            ' this COMPANY_NAME stays as it is.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN EMPLOYEE_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' IMPOUND_START and IMPOUND_END share one default date. For a template left at
            ' defaults, end minus start is zero, not a negative or missing span.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_START DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_END DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC TEXT(110) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_ST_ADD TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' AGENCY_HOURLY_RATE and AGENCY_DAILY_RATE are both CURRENCY with default 0, so a
            ' template without agency rates charges nothing by either.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_HOURLY_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_DAILY_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENT_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' PRIVATE_TOW, NO_STORAGE_LIMIT, ABANDONED, PRINT_NOI, PRINT_NOCAS, PRINT_AVR,
            ' REMOVE_INVENTORY and PAYMENT_DEPOSIT are the YESNO columns of this table. Each gets
            ' the FALSE default in its own ALTER.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRIVATE_TOW YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' HOLD_TIME is SINGLE with default 0. The DDL sets no unit for the number.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN HOLD_TIME SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN STORAGE_LOT TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' REMOVE_STORAGE is a SINGLE number defaulting to 0, not a YESNO flag like the columns
            ' next to it. Its ALTER must say SINGLE.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN REMOVE_STORAGE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN NO_STORAGE_LIMIT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN ABANDONED YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' AVR_RETURNED is a DATETIME, so it gets the shared default date rather than FALSE,
            ' even though the PRINT_AVR flag with a similar name is YESNO.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AVR_RETURNED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_NOI YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_NOCAS YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_AVR YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' AUCTION_ADVERTISED and AUCTION_DATE default to the same date, so both read alike
            ' until a template supplies real values.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_ADVERTISED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The auction and release street columns are TEXT(25) and the city columns are
            ' TEXT(20), smaller than the TEXT(50) address columns elsewhere. These sizes must be
            ' repeated exactly in these ALTERs.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_STREET TEXT(25) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_CITY TEXT(20) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' AUCTION_NAME_STATE is TEXT(2). Its one-character default fits, but a full state name
            ' longer than two characters fails the insert.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The driver licence columns for auction and release are TEXT(30), narrower than
            ' VEHICLE_DRIVER_NUMBER at TEXT(50).
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_DRIVER_LICENSE TEXT(30) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' RELEASE_DATE starts the release group, whose sizes match the auction group above:
            ' street 25, city 20, state 2, ZIP 10, licence 30.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_DATE DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_STREET TEXT(25) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_CITY TEXT(20) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_DRIVER_LICENSE TEXT(30) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN REMOVE_INVENTORY YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PAYMENT_DEPOSIT YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' BILLING_NAME is TEXT(150), the same size as in the dispatch and transport templates.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COURT_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COMMENTS TEXT(255) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUTHORIZED_AGENT TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The RO_, LO_ and SO_ groups each have NAME, ADDRESS, CITY, STATE, ZIP and PHONE, all
            ' TEXT(50) with a "." default. A change to one group's sizes belongs in the CREATE and
            ' in each of its ALTERs.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_ZIP TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_ZIP TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' SO_STATE is TEXT(50) like RO_STATE and LO_STATE, so the ALTER repeats 50, not 2.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_ZIP TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN OFFICER_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' OFFICER_BADGE is TEXT(15), the narrowest non-state text column in this table. A
            ' badge value longer than 15 characters fails the insert.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN OFFICER_BADGE TEXT(15) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN INCIDENT_NUMBER TEXT(30) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN INFRACTION_NUMBER TEXT(30) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' RFI keeps the name as it stands and is TEXT(255), the Jet maximum.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RFI TEXT(255) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' COLLECTIONS is CURRENCY defaulting to 0. The transport template has the same column,
            ' and the dispatch template does not.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COLLECTIONS CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PICKUP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN DROP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PICKUP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN DROP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' SALVAGE_VALUE is also CURRENCY defaulting to 0, so an impound template without one
            ' carries a zero amount, not NULL.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SALVAGE_VALUE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_ENGINE_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' RELEASE_ALIAS is TEXT(255), the same maximum width as COMMENTS and RFI.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_ALIAS TEXT(255) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Same size and default as CERTIFIED_MAIL on tbl_IMPOUNDS in step 2.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN CERTIFIED_MAIL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            ' This is the last default of step 6. If an ALTER in the middle throws, for example
            ' the one for OFFICER_BADGE, then INCIDENT_NUMBER through CERTIFIED_MAIL keep no
            ' default, and a rerun stops at the CREATE before reaching them.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' As in the other CREATE steps, the fixed text is written for every exception. The
            ' message and stack are added only when the text lacks "already exists".
            AppendSB("DBUEx: 4.146.18 (6) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            ' Step 7 builds the transport template. It shares most columns with the dispatch
            ' template but uses CALL_NUMBER where dispatch uses INVOICE_NUMBER.
            AppendSB("Step 7 of 8")

            'TABLE ADD: tbl_TEMPLATE_TRANSPORTS
            AppendSB("Create New...")
            LocalLogGSB()
            ' TEMPLATE_NAME is the primary key, with one transport template per name. Unlike the
            ' dispatch template, EMPLOYEE_CODE and TRUCK_NUMBER default to "." here, not
            ' "UNASSIGNED".
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_TRANSPORTS (TEMPLATE_NAME TEXT(50) PRIMARY KEY, CALL_NUMBER TEXT(50) NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_CODE TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, TOW_START DATETIME NOT NULL, TOW_END DATETIME NOT NULL, CONTACT_NAME TEXT(50) NOT NULL, CONTACT_PHONE TEXT(50) NOT NULL, PICKUP_LOCATION TEXT(110) NOT NULL, PICKUP_ADDRESS TEXT(50) NOT NULL, PICKUP_CITY TEXT(50) NOT NULL, PICKUP_STATE TEXT(2) NOT NULL, PICKUP_ZIP TEXT(10) NOT NULL, DROP_LOCATION TEXT(50) NOT NULL, DROP_ADDRESS TEXT(50) NOT NULL, DROP_CITY TEXT(50) NOT NULL, DROP_STATE TEXT(2) NOT NULL, DROP_ZIP TEXT(10) NOT NULL, TOTAL_DISTANCE SINGLE NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, TAX_RATE SINGLE NOT NULL, BASE_RATE CURRENCY NOT NULL, EXTRA_MILES SINGLE NOT NULL, EXTRA_MILES_RATE CURRENCY NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, COLLECTIONS CURRENCY NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL)"
            ' TOW_START and TOW_END take the place of the dispatch template's call and pickup or
            ' drop times. CURRENT_STATUS, DISPATCH_COMPLETE and the queue order columns are
            ' absent, and COLLECTIONS is present, so code copying fields between the two templates
            ' must allow for the difference.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            AppendSB("Create Attributes...")
            LocalLogGSB()
            ' CALL_NUMBER defaults to "NONE", the same text used for the impound template's
            ' CALL_NUMBER.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CALL_NUMBER TEXT(50) DEFAULT ""NONE""" ' DEFAULT "NONE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EMPLOYEE_CODE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' TOW_START and TOW_END default to the same #1/1/1901# date literal as the other
            ' DATETIME columns.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOW_START DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOW_END DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CONTACT_NAME TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CONTACT_PHONE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' PICKUP_LOCATION is TEXT(110) here too, while DROP_LOCATION stays at TEXT(50),
            ' matching the dispatch template.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_LOCATION TEXT(110) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_LOCATION TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_ADDRESS TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_CITY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_STATE TEXT(2) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_ZIP TEXT(10) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOTAL_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN BASE_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EXTRA_MILES SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EXTRA_MILES_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COMMENTS TEXT(255) DEFAULT "".""" ' DEFAULT "."
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' COLLECTIONS is CURRENCY with default 0, the same as in the impound template.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COLLECTIONS CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_DISTANCE SINGLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_RATE CURRENCY DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_RATE CURRENCY DEFAULT 0"
            ' This is the last default of step 7 and the last use of SelectCommand in this method.
            ' Step 8 switches to the adapter's UpdateCommand.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Logged and handed on like the other CREATE steps. Step 8 then runs whatever happened
            ' in steps 1 to 7.
            AppendSB("DBUEx: 4.146.18 (7) Table Already Exists")
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Step 8 overwrites the text of the adapter's UpdateCommand too. A later
        ' DataAdapter.Update through DA_tbl_VERSIONS would run this fixed statement for each
        ' changed row unless the text is set again first.
        Try
            ' Only VERSION_BUILD and VERSION_DB are set, to 19 and 147. Together with the leading
            ' 4 in the log text, they make up 4.147.19. No column for that leading 4 is written
            ' here.
            AppendSB("Step 8 of 8")

            'UPDATE VERSION
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 19, VERSION_DB = 147 WHERE (VERSION_ID = 1)" ' Update version
            ' The version row is written through UpdateCommand with VERSION_ID = 1, so only that
            ' one row changes. It is written even when earlier steps failed, because their
            ' exceptions never reach this block.
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()

            ' This line is reached only if the version UPDATE did not throw. A failure skips it
            ' and is logged by the catch below.
            AppendSB("Database Updated to 4.147.19")
            ' The row count returned by the version UPDATE is discarded. If no row has VERSION_ID
            ' = 1, the statement changes nothing and throws nothing, and the success line is still
            ' logged.
            LocalLogGSB()
        Catch ex As Exception
            ' Unlike the catches of steps 1 and 3 to 7, this one has no "already exists" filter.
            ' Every failure of the version UPDATE logs its message and stack.
            AppendSB("DBUEx: 4.146.18 (Set DB Version)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' The failure is handed on like every other step's. The method does not return early,
            ' so the calls after this block still run.
            LocalLogGSB()
        End Try

        ' The progress bar label and the next upgrade call run whether or not the version row was
        ' written above.
        MyUpdateProgressBar("Update_4_147_19")
        ' Upgrades are chained, so this step finishes by calling the next one directly.
        Update_4_147_19()
    End Sub

End Class
