Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Brings the local Access database up to the expected set of tables at startup. Each table has
    ''' its own Try block, so a table that already exists, or any other failed statement, is logged
    ''' and the method moves on to the next table instead of stopping. For a missing table the block
    ''' runs CREATE TABLE first and then one ALTER COLUMN per non-key column to give that column a
    ''' default. Nothing here changes a table that already exists, so a column added to a CREATE
    ''' below or a DEFAULT edited below only reaches databases where that table is still missing.
    ''' Every statement runs through DA_tbl_VERSIONS.SelectCommand, whose connection must already be
    ''' open. ExecuteNonQuery does not open it, and a closed connection sends every block into its
    ''' Catch with the same log line. When the method returns, SelectCommand.CommandText still holds
    ''' the last statement set here, so any later Fill on this adapter must assign its own query
    ''' first.
    ''' </summary>
    Private Sub CreateTables()

        ' This outer Try only sees exceptions raised outside the per-table blocks. That means the
        ' ProgressBar1 updates, and any exception thrown by AppendSB or LocalLogGSB while a
        ' per-table Catch is handling an error. When it fires, every table after the failing point
        ' is skipped for this start.
        Try
            ' No foreign keys are declared anywhere in this method. No block depends on another
            ' having succeeded, and a table created here never blocks the creation of a later one.
            Try
                ' Each status line is logged before its statement runs. If the statement throws,
                ' the log already names the step that was in progress.
                AppendSB("Create New...")
                ' Every block follows the same shape. An AppendSB then LocalLogGSB pair runs
                ' before the CREATE, another before the ALTERs, and a third inside the Catch. A
                ' new block copied from this one should keep those pairs in the same order, so
                ' that its log entries line up with those of the other 33 blocks and can be read
                ' the same way.
                LocalLogGSB()
                ' COUNTER is the Access AutoNumber type, so inserts leave PWD_HISTORY_ID out and
                ' the engine assigns it. PWD_HISTORY_DATE is TEXT, not DATETIME, so sorting or
                ' comparing on it orders by string, not by date.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PWD_HISTORY (PWD_HISTORY_ID COUNTER PRIMARY KEY, PWD_HISTORY_DATE TEXT(255) NOT NULL, PWD_HISTORY_ALIAS TEXT(255) NOT NULL, PWD_HISTORY_PASSWORD TEXT(255) NOT NULL)"
                ' DDL returns no rows, so ExecuteNonQuery is used and its return value is ignored.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                ' A NOT NULL column without a default rejects any INSERT that leaves it out. The
                ' ALTERs below give each non-key column a default, so an insert that names only
                ' some columns still succeeds. The primary key never gets a default.
                AppendSB("Create Attributes...")
                ' A "Create Attributes..." entry in the log proves the CREATE above returned. If
                ' the Catch label follows this entry, the table was made on this start but kept
                ' only part of its defaults. If the label follows "Create New..." directly, the
                ' CREATE itself threw, most often because the table was already there.
                LocalLogGSB()
                ' The first two tables quote text defaults with single quotes. Later tables write
                ' ""."" in the VB source, which becomes "." in the SQL text. Access accepts either
                ' delimiter, so both store the same one-character "." default.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PWD_HISTORY ALTER COLUMN PWD_HISTORY_DATE TEXT(255) DEFAULT '.'"
                ' Each ALTER restates the column's type and width exactly as the CREATE declared
                ' them, TEXT(255) here. ALTER COLUMN redefines the column with whatever type it
                ' names. Widening a column in the CREATE without changing its ALTER would
                ' therefore set it back to the width written in this statement, because the ALTER
                ' runs after the CREATE.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The alias default is set second. If the date ALTER above had thrown, control
                ' would already be in the Catch, and this column would keep no default, like the
                ' password column after it.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PWD_HISTORY ALTER COLUMN PWD_HISTORY_ALIAS TEXT(255) DEFAULT '.'"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' tbl_PWD_HISTORY has three ALTERs for its three non-key columns. Once all three
                ' have run, a row inserted with only PWD_HISTORY_PASSWORD stores '.' in both the
                ' date and the alias, and PWD_HISTORY_ID comes from the counter.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PWD_HISTORY ALTER COLUMN PWD_HISTORY_PASSWORD TEXT(255) DEFAULT '.'"
                ' This is the last statement in the block. Only when it returns does every non-key
                ' column of tbl_PWD_HISTORY have a default. Control then skips the Catch and goes
                ' straight to the progress increment.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' Any exception from the CREATE or from any ALTER lands here, and the message
                ' always says the table already exists; unless the table already exists, the
                ' exception message and stack follow it. If CREATE succeeded but an ALTER failed,
                ' the table keeps only the defaults applied before the failure. Later starts will
                ' not finish them, because CREATE then throws first. The label before the message
                ' is different in every block, so a log line shows which table was skipped.
                AppendSB("DBUEx: 4.165.38 (1) Table Already Exists")
                ' In a single-line If, every statement after Then that is joined by a colon
                ' belongs to the Then clause, so the message line and the stack line are written
                ' together or skipped together. String.Contains compares ordinally and is
                ' case-sensitive. Only a message holding exactly the lower-case phrase "already
                ' exists" suppresses the two lines; any other wording, a capitalised form
                ' included, prints both.
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                ' This LocalLogGSB ends the Catch after the label and any detail lines. Control
                ' then falls through to the progress increment below, whatever happened in the
                ' block.
                LocalLogGSB()
            End Try

            ' The method visits 34 tables and increments once after each, so ProgressBar1.Maximum
            ' must be at least the starting Value plus 34. Setting Value above Maximum throws an
            ' ArgumentException. Only the outer Catch handles that, and it ends the method before
            ' the remaining tables are tried. The increment runs whether the table was created or
            ' skipped, so the bar counts tables visited, not tables created.
            ProgressBar1.Value += 1
            ' Refresh redraws the bar at once rather than waiting for the message loop to handle a
            ' paint request.
            ProgressBar1.Refresh()

            ' This opens the second of 34 independent blocks. Its Try is a sibling of the first,
            ' not nested inside it, so whether tbl_PWD_HISTORY was created, already present or
            ' failed has no effect on whether tbl_SECLOG is attempted.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Like tbl_PWD_HISTORY, every non-key column is TEXT(255), SECLOG_DATE included,
                ' so its values compare as strings. An old or new value longer than 255 characters
                ' does not fit.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_SECLOG (SECLOG_ID COUNTER PRIMARY KEY, SECLOG_DATE TEXT(255) NOT NULL, SECLOG_ALIAS TEXT(255) NOT NULL, SECLOG_FIELD TEXT(255) NOT NULL, SECLOG_OLDVALUE TEXT(255) NOT NULL, SECLOG_NEWVALUE TEXT(255) NOT NULL)"
                ' tbl_SECLOG has five non-key columns, and the block sets five defaults below, one
                ' statement each. All of them run through the same shared SelectCommand, whose
                ' CommandText is overwritten before each ExecuteNonQuery.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                ' This status line is written only if the CREATE above returned. On a start where
                ' tbl_SECLOG already exists, the log shows "Create New..." and then the Catch
                ' label, with no "Create Attributes..." between them.
                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' SECLOG_DATE is text, so its default is the string '.', not a date. A row
                ' inserted without a date holds '.' in that column.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_DATE TEXT(255) DEFAULT '.'"
                ' SECLOG_DATE gets its default first. If this ALTER failed, none of the five
                ' columns would have a default, and the NOT NULL rule would reject any insert that
                ' does not name all five columns.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_ALIAS TEXT(255) DEFAULT '.'"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_FIELD TEXT(255) DEFAULT '.'"
                ' Example of a partial run: if the ALTER for SECLOG_FIELD threw here, SECLOG_DATE
                ' and SECLOG_ALIAS would already hold '.' defaults while SECLOG_FIELD,
                ' SECLOG_OLDVALUE and SECLOG_NEWVALUE would have none. An insert naming only the
                ' alias and the field would then still fail on the old-value and new-value
                ' columns.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_OLDVALUE TEXT(255) DEFAULT '.'"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_SECLOG ALTER COLUMN SECLOG_NEWVALUE TEXT(255) DEFAULT '.'"
                ' After this statement every non-key column of tbl_SECLOG defaults to '.'. An
                ' insert that names none of the five columns stores a row of five '.' values under
                ' a new SECLOG_ID.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' The "Create New..." and "Create Attributes..." lines never name a table, so this
                ' label is the only text in a failed block's log output that points to tbl_SECLOG.
                AppendSB("DBUEx: 4.159.32 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Worked example: with Value starting at 0, the bar reads 2 after this line. A bar
            ' whose Maximum had been set to 1 would already have thrown here, and the outer Catch
            ' would have ended the method with 32 tables untried.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens the tbl_AUCTION_SALE block, the first to mix column types. Its columns
            ' are a DATETIME, a YESNO, a DOUBLE and a TEXT(50), and each DEFAULT clause below
            ' needs the literal form that matches its type.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' AUCTION_SALE_AMOUNT is DOUBLE, a binary floating-point type, whereas the amounts
                ' in tbl_COMMISSION and tbl_PAYMENTS_RECEIVED are CURRENCY. Sums over this column
                ' can carry binary rounding; 0.1 + 0.2 gives 0.30000000000000004.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_AUCTION_SALE (AUCTION_SALE_ID COUNTER PRIMARY KEY, AUCTION_SALE_DATE DATETIME NOT NULL, AUCTION_SALE_WRITEOFF YESNO NOT NULL, AUCTION_SALE_AMOUNT DOUBLE NOT NULL, AUCTION_SALE_NAME TEXT(50) NOT NULL)"
                ' The table has four non-key columns. The four ALTERs below each use the literal
                ' form for their type: a #-delimited date, the keyword FALSE, a bare number and a
                ' quoted string. A date written in quotes or a flag written as a string would not
                ' match these forms.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Jet reads #...# date literals in month/day/year order regardless of the Windows
                ' regional settings; #1/1/1901# is January 1, 1901 under either reading. Because
                ' the column is NOT NULL, a row inserted without a date gets this value, never
                ' Null. Every DATETIME column in this method uses the same default.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' A row that omits the flag stores False. Access stores False as 0 and True as -1.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_WRITEOFF YESNO DEFAULT FALSE"
                ' FALSE here is a Jet SQL keyword, not a string, so no quotes surround it. Every
                ' YESNO default in this method uses the same bare keyword form, FALSE or TRUE.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' A DOUBLE default of 0 is exact in binary floating point. A row that leaves out
                ' the amount therefore adds 0 to any sum, with no rounding residue of its own.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_AMOUNT DOUBLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AUCTION_SALE_NAME is TEXT(50), narrower than the TEXT(255) columns of the first
                ' two tables. The one-character default fits easily, but a supplied name longer
                ' than 50 characters is refused.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_AUCTION_SALE ALTER COLUMN AUCTION_SALE_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' If the CREATE succeeded but, say, the AUCTION_SALE_WRITEOFF ALTER failed, this
                ' label is logged after "Create Attributes..." and the table keeps only its date
                ' default. The write-off, amount and name columns then need explicit values on
                ' every insert.
                AppendSB("DBUEx: 4.158.31 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Three of the 34 increments have now run. A bar that started at 0 reads 3, so any
            ' starting Value plus 31 must still fit under Maximum for the remaining blocks.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens the tbl_EMAIL block. Together with tbl_COMMISSION_RATE, it is the
            ' smallest table this method creates, with two non-key columns beside the counter key.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' EMAIL_FULLNAME allows 150 characters and EMAIL_EMAILADDRESS 75. A longer value
                ' does not fit, and the INSERT or UPDATE carrying it fails.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_EMAIL (EMAIL_ID COUNTER PRIMARY KEY, EMAIL_FULLNAME TEXT(150) NOT NULL, EMAIL_EMAILADDRESS TEXT(75) NOT NULL)"
                ' Once this returns, both ALTERs below must succeed before an insert naming only
                ' the full name can work. The address column has no default until the second ALTER
                ' has run.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' This ALTER restates TEXT(150) to match the CREATE. A smaller width written here
                ' would shrink EMAIL_FULLNAME to that width, because ALTER COLUMN redefines the
                ' column with the size it names.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMAIL ALTER COLUMN EMAIL_FULLNAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' This text default is 19 characters, within TEXT(75). It is not ".", so a query
                ' for rows without an address must test for this value.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMAIL ALTER COLUMN EMAIL_EMAILADDRESS TEXT(75) DEFAULT ""Alias@Missing.Email"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' This label shares its prefix with the labels of the tbl_AUCTION_SALE,
                ' tbl_LIEN_SALE and tbl_RC_DATA blocks and differs only in the number in
                ' parentheses. A log search must include that number to tell these four blocks
                ' apart.
                AppendSB("DBUEx: 4.158.31 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_LIEN_SALE. It repeats tbl_AUCTION_SALE's date, amount and write-off
            ' columns and adds an invoice, a buyer name and a reason, six non-key columns in all.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Nothing here makes LIEN_SALE_INVOICE unique, so several lien sale rows may share
                ' one invoice number. LIEN_SALE_AMOUNT is DOUBLE, like AUCTION_SALE_AMOUNT.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_SALE (LIEN_SALE_ID COUNTER PRIMARY KEY, LIEN_SALE_INVOICE TEXT(50) NOT NULL, LIEN_SALE_DATE DATETIME NOT NULL, LIEN_SALE_AMOUNT DOUBLE NOT NULL, LIEN_SALE_BUYER_NAME TEXT(50) NOT NULL, LIEN_SALE_WRITEOFF YESNO NOT NULL, LIEN_SALE_REASON TEXT(50) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' LIEN_SALE_INVOICE is text, so it takes the '.' default like the name columns. A
                ' lien sale row saved without an invoice carries '.' rather than an empty string,
                ' and a search for rows with no invoice must look for '.'.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The amount default of 0 works together with the write-off default of FALSE set
                ' two statements below. A row inserted with only an invoice and a buyer reads as a
                ' zero-amount sale that is not written off.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_AMOUNT DOUBLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_BUYER_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_WRITEOFF YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' This is the sixth and last ALTER in the block. Only after it returns does every
                ' non-key column of tbl_LIEN_SALE carry a default.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_SALE ALTER COLUMN LIEN_SALE_REASON TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.158.31 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Worked example: a bar whose Maximum equals its starting Value plus 5 is full after
            ' this line while 29 tables are still to be visited. The next increment would then
            ' throw, and the outer Catch would end the method.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_RC_DATA. All eight of its non-key columns are TEXT(50), and its eight
            ' ALTERs below are identical apart from the column name.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Every non-key column of tbl_RC_DATA is TEXT(50), the invoice and record
                ' references included. Lookups therefore match on text, where "0042" and "42" are
                ' different values.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_RC_DATA (RC_DATA_ID COUNTER PRIMARY KEY, RC_DATA_ACCT_REFERENCE TEXT(50) NOT NULL, RC_DATA_DEPT_RECORD TEXT(50) NOT NULL, RC_DATA_REASON_CODE TEXT(50) NOT NULL, RC_DATA_PD_CODE TEXT(50) NOT NULL, RC_DATA_ZONE_NUMBER TEXT(50) NOT NULL, RC_DATA_DSP_CALL TEXT(50) NOT NULL, RC_DATA_IMP_INVOICE TEXT(50) NOT NULL, RC_DATA_STD_INVOICE TEXT(50) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Each ALTER here restates TEXT(50) and the one-character default. Because the
                ' eight statements differ only in the column name, adding a ninth column takes one
                ' more CREATE entry and one more ALTER of exactly this form.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_ACCT_REFERENCE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_DEPT_RECORD TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_REASON_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_PD_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' RC_DATA_ZONE_NUMBER is text despite its name, so its default is the string "."
                ' rather than 0. Comparisons on it are string comparisons, where "10" sorts before
                ' "9".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_ZONE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_DSP_CALL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_IMP_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' Once the last of the eight ALTERs returns, a row inserted with none of the
                ' non-key columns stores '.' in all eight.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_RC_DATA ALTER COLUMN RC_DATA_STD_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.158.31 (4) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Six blocks have been visited. The counter moves the same amount for a table made on
            ' this start as for one that was already present.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()


            ' This opens tbl_COMMISSION, with nine non-key columns of five types: TEXT, DATETIME,
            ' CURRENCY, DOUBLE and INT. Each type's DEFAULT below takes its own literal form.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' COMMISSION_AMOUNT and COMMISSION_DUE are CURRENCY, while COMMISSION_RATE is
                ' DOUBLE. INT in Jet DDL is a 32-bit Long Integer. COMMISSION_RATE_ID is a plain
                ' INT with no declared link to tbl_COMMISSION_RATE, so any integer is accepted in
                ' it.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_COMMISSION (COMMISSION_ID COUNTER PRIMARY KEY, COMMISSION_INVOICE TEXT(50) NOT NULL, COMMISSION_DATE DATETIME NOT NULL, COMMISSION_DESCRIPTION TEXT(50) NOT NULL, COMMISSION_TYPE TEXT(3) NOT NULL, COMMISSION_AMOUNT CURRENCY NOT NULL, COMMISSION_RATE DOUBLE NOT NULL, COMMISSION_DUE CURRENCY NOT NULL, COMMISSION_RATE_ID INT NOT NULL, COMMISSION_DRIVER_ID TEXT(50) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' The invoice and description default to "UNKNOWN" (7 characters) rather than ".".
                ' COMMISSION_TYPE is TEXT(3), so its default must stay at three characters or
                ' fewer; "." uses one.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_INVOICE TEXT(50) DEFAULT ""UNKNOWN"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DESCRIPTION TEXT(50) DEFAULT ""UNKNOWN"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_TYPE TEXT(3) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' COMMISSION_AMOUNT and COMMISSION_DUE are CURRENCY. Jet stores that type as a
                ' 64-bit integer scaled by 10,000, which gives four decimal places and a range of
                ' about plus or minus 922 trillion. The default of 0 is exact.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_AMOUNT CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' COMMISSION_RATE is DOUBLE and sits between the two CURRENCY columns. A value
                ' read from it is binary floating point, while the amount and due columns hold
                ' exact four-decimal values.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_RATE DOUBLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DUE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AutoNumber keys in a new table start at 1, so the default rate ID of 0 refers to
                ' no rate row created through the counter.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_RATE_ID INT DEFAULT 0"
                ' COMMISSION_RATE_ID is a 32-bit INT, so it accepts values from -2,147,483,648 to
                ' 2,147,483,647. The default of 0 lies inside that range.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION ALTER COLUMN COMMISSION_DRIVER_ID TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.157.30 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Seven increments have run. From a starting Value of 0, the bar reads 7 here.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_COMMISSION_RATE. With two non-key columns, it matches tbl_EMAIL as
            ' the smallest table created here.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' tbl_COMMISSION has a column of the same name, COMMISSION_RATE_ID, and
                ' COMMISSION_RATE_RATE is DOUBLE like its COMMISSION_RATE.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_COMMISSION_RATE (COMMISSION_RATE_ID COUNTER PRIMARY KEY, COMMISSION_RATE_DESCRIPTION TEXT(50) NOT NULL, COMMISSION_RATE_RATE DOUBLE NOT NULL)"
                ' Here COMMISSION_RATE_ID is the COUNTER key, so new rate rows are numbered from
                ' 1. The column of the same name in tbl_COMMISSION is a plain INT with default 0.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION_RATE ALTER COLUMN COMMISSION_RATE_DESCRIPTION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' A rate row saved without a rate stores 0, and a COMMISSION_RATE_RATE of 0
                ' multiplied by any amount gives 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMMISSION_RATE ALTER COLUMN COMMISSION_RATE_RATE DOUBLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.157.30 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_PRINT_LOG, with three non-key columns: a date, an invoice of up to 50
            ' characters and a report ID of up to 255.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' PRINT_LOG_REPORT_ID is TEXT(255), not a number, so any text up to that length is
                ' accepted. PRINT_LOG_DATE becomes 1/1/1901 when left out.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_LOG (PRINT_LOG_ID COUNTER PRIMARY KEY, PRINT_LOG_DATE DATETIME NOT NULL, PRINT_LOG_INVOICE TEXT(50) NOT NULL, PRINT_LOG_REPORT_ID TEXT(255) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' The date default is set first. If this ALTER fails, the invoice and report ID
                ' columns also stay without defaults, because the later statements in the block
                ' never run.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_LOG ALTER COLUMN PRINT_LOG_REPORT_ID TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.157.30 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Nine of the 34 increments have now run, so more than a quarter of the bar is filled.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_PAYMENTS_RECEIVED. It is one of five tables here whose primary key is
            ' text supplied by the caller rather than a COUNTER; the other four are the three
            ' template tables keyed by TEMPLATE_NAME and tbl_PROPERTY.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Unlike most tables here, the key is PAYMENT_ID TEXT(24), with no COUNTER and no
                ' default. Every insert must supply a distinct ID of at most 24 characters; a
                ' duplicate or missing ID makes the INSERT fail. PAYMENT_AMOUNT and
                ' PAYMENT_APPLIED are CURRENCY, a fixed-point type with four decimal places, so
                ' cent amounts add without binary rounding.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PAYMENTS_RECEIVED (PAYMENT_ID TEXT(24) PRIMARY KEY, PAYMENT_DATE DATETIME NOT NULL, PAYMENT_AMOUNT CURRENCY NOT NULL, PAYMENT_TYPE TEXT(50) NOT NULL, PAYMENT_REFERENCE_NUMBER TEXT(50) NOT NULL, PAYMENT_CASHIER TEXT(100) NOT NULL, PAYMENT_APPLIED CURRENCY NOT NULL, INVOICE_NUMBER TEXT(50) NOT NULL, BILLING_CODE TEXT(50) NOT NULL)"
                ' Jet compares text without regard to case, and the primary key index follows that
                ' comparison. Two payment IDs that differ only in letter case, such as "ab12" and
                ' "AB12", count as duplicates, and the second insert fails.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Eight ALTERs follow, one for each non-key column. PAYMENT_ID, the ninth column,
                ' gets none.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PAYMENT_AMOUNT and PAYMENT_APPLIED both default to 0. A row inserted with an
                ' amount of 25.10 and no applied value stores 25.1000 and 0.0000, both exact to
                ' four decimal places.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_AMOUNT CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_REFERENCE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PAYMENT_CASHIER is TEXT(100), wider than the other text columns in this table,
                ' which stop at 50.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_CASHIER TEXT(100) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN PAYMENT_APPLIED CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' INVOICE_NUMBER and BILLING_CODE lack the PAYMENT_ prefix the other columns
                ' carry. A query that joins this table to another table with a column of the same
                ' name, such as INVOICE_NUMBER in tbl_TEMPLATE_DISPATCH, must qualify these
                ' columns by table.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PAYMENTS_RECEIVED ALTER COLUMN BILLING_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.156.29 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Ten blocks have been visited. A bar started at 0 now stands at 10.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_REPORT_CODES, with a 25-character code, a 50-character description,
            ' an INT type and a YESNO inactive flag.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' REPORT_CODES_TYPE defaults to 0 and REPORT_CODES_INACTIVE to False. A code
                ' inserted with only its code and description therefore has type 0 and the
                ' inactive flag off. Nothing here makes REPORT_CODES_CODE unique, so two rows may
                ' carry the same code.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_REPORT_CODES (REPORT_CODES_ID COUNTER PRIMARY KEY, REPORT_CODES_CODE TEXT(25) NOT NULL, REPORT_CODES_DESCRIPTION TEXT(50) NOT NULL, REPORT_CODES_TYPE INT NOT NULL, REPORT_CODES_INACTIVE YESNO NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' REPORT_CODES_CODE is TEXT(25), the narrowest text column in this table. A code
                ' of 26 or more characters is refused, even though the description beside it
                ' allows 50.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_CODE TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_DESCRIPTION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' REPORT_CODES_TYPE is a 32-bit INT, so any value from -2,147,483,648 to
                ' 2,147,483,647 is accepted. Nothing here limits the column to particular type
                ' numbers.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_TYPE INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_INACTIVE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.155.28 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_LIEN_IN, the twelfth of the 34 blocks. It has 13 non-key columns: one
            ' text invoice, seven DATETIME columns and five YESNO flags.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Several YESNO columns sit beside a DATETIME column, such as IN_SEARCH_OTHER with
                ' IN_SEARCH_OTHER_DATE and IN_POLICE_CHECK with IN_POLICE_CHECK_DATE. All flags
                ' default to False and all dates to 1/1/1901. A row inserted with only
                ' IN_INVOICE_NUMBER starts with every flag off and every date at 1/1/1901.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_IN (IN_ID COUNTER PRIMARY KEY, IN_INVOICE_NUMBER TEXT(50) NOT NULL, IN_BMV_OWNER_INFO_DATE DATETIME NOT NULL, IN_BMV_RESPONSE_DATE DATETIME NOT NULL, IN_OWNER_NOTIFY_DATE DATETIME NOT NULL, IN_AUCTION_NOTIFY_DATE DATETIME NOT NULL, IN_NO_IN_RECORD YESNO NOT NULL, IN_SEARCH_OTHER YESNO NOT NULL, IN_SEARCH_OTHER_DATE DATETIME NOT NULL, IN_NO_OTHER_RECORD YESNO NOT NULL, IN_PUB_AFFIDAVIT YESNO NOT NULL, IN_PUB_AFFIDAVIT_DATE DATETIME NOT NULL, IN_POLICE_CHECK YESNO NOT NULL, IN_POLICE_CHECK_DATE DATETIME NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The ALTERs follow the column order of the CREATE. A failure here, on the first
                ' date, leaves every later column of this table without a default, so the list
                ' must be read in order to know what a partial run left behind.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_BMV_OWNER_INFO_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_BMV_RESPONSE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_OWNER_NOTIFY_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_AUCTION_NOTIFY_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' IN_NO_IN_RECORD is a flag with no date partner, and so is IN_NO_OTHER_RECORD
                ' further down. The other three flags each have a matching _DATE column.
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
                ' This is the thirteenth and last default in the block. Only after it returns can
                ' a row be inserted with the invoice number alone.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_IN ALTER COLUMN IN_POLICE_CHECK_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.154.27 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_DEFAULT_SETTINGS, with 14 non-key columns: ten YESNO flags and four
            ' INT values.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' This block and the tbl_PRINT_CONFIG block are the only ones that insert a row
                ' after creating their table.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DEFAULT_SETTINGS (DEFAULT_ID COUNTER PRIMARY KEY, DEFAULT_AUTOGEN_SEQ_IMP YESNO NOT NULL, DEFAULT_AUTOGEN_SEQ_TRN YESNO NOT NULL, DEFAULT_AUTOGEN_SEQ_DSP YESNO NOT NULL, DEFAULT_AUTOGEN_SEED_IMP INT NOT NULL, DEFAULT_AUTOGEN_SEED_TRN INT NOT NULL, DEFAULT_AUTOGEN_SEED_DSP INT NOT NULL, DEFAULT_AUTOGEN_BYPASS_IMP YESNO NOT NULL, DEFAULT_AUTOGEN_BYPASS_TRN YESNO NOT NULL, DEFAULT_AUTOGEN_BYPASS_DSP YESNO NOT NULL, DEFAULT_COMMISSION YESNO NOT NULL, DEFAULT_DSP_VIEW INT NOT NULL, DEFAULT_DSP_VIEW_BYTRUCK YESNO NOT NULL, DEFAULT_MAP_USE_LOCAL YESNO NOT NULL, DEFAULT_MAP_USE_MAPPOINT YESNO NOT NULL)"
                ' On a database where this table already exists, this statement throws and the
                ' seed INSERT below is never reached, whatever rows the existing table holds, even
                ' if it holds none.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Fourteen ALTERs follow, one for each non-key column. All fourteen must return
                ' before the seed step is reached.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_IMP YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_TRN YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_AUTOGEN_SEQ_DSP YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' Of the 14 values in the seed row below, only the three SEED values differ from
                ' the column defaults set here. The other eleven match what these ALTERs set.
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
                ' DEFAULT_DSP_VIEW is an INT with default 0, and the seed row below also writes 0.
                ' Nothing here limits the column to particular view numbers.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_DSP_VIEW INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DEFAULT_DSP_VIEW_BYTRUCK is the only column here that defaults to TRUE. Every
                ' other YESNO column in this table defaults to FALSE and every INT to 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_DSP_VIEW_BYTRUCK YESNO DEFAULT TRUE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_MAP_USE_LOCAL YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DEFAULT_SETTINGS ALTER COLUMN DEFAULT_MAP_USE_MAPPOINT YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                ' The seed row is inserted only on the start that creates the table. On later
                ' starts CREATE throws first and control jumps to this block's Catch, so the
                ' INSERT never repeats and no duplicate settings rows pile up. If any ALTER above
                ' throws, the INSERT is skipped as well and the table stays empty.
                AppendSB("Create Data...")
                ' This status line is logged only on the start that reached the end of the ALTER
                ' list for this table.
                LocalLogGSB()

                ' The seed INSERT has its own Try, so a failed seed is logged as a data error
                ' rather than as "Table Already Exists"; the table and its defaults remain either
                ' way. It runs on InsertCommand, not SelectCommand. That command needs an open
                ' connection of its own, and if it is Nothing the resulting NullReferenceException
                ' is also handled here.
                Try
                    ' Values follow the order of the column list, not the table's column order.
                    ' The three BYPASS flags are False, the three SEED values are 1, the three SEQ
                    ' flags are False, DEFAULT_COMMISSION is False, DEFAULT_DSP_VIEW is 0,
                    ' DEFAULT_DSP_VIEW_BYTRUCK is True and both MAP flags are False. The seeds of
                    ' 1 differ from the column default of 0, so this row is not what an
                    ' all-default insert would give. DEFAULT_ID is left out and assigned by the
                    ' counter.
                    DA_tbl_VERSIONS.InsertCommand.CommandText = "INSERT INTO tbl_DEFAULT_SETTINGS (DEFAULT_AUTOGEN_BYPASS_DSP, DEFAULT_AUTOGEN_BYPASS_IMP, DEFAULT_AUTOGEN_BYPASS_TRN, DEFAULT_AUTOGEN_SEED_DSP, DEFAULT_AUTOGEN_SEED_IMP, DEFAULT_AUTOGEN_SEED_TRN, DEFAULT_AUTOGEN_SEQ_DSP, DEFAULT_AUTOGEN_SEQ_IMP, DEFAULT_AUTOGEN_SEQ_TRN, DEFAULT_COMMISSION, DEFAULT_DSP_VIEW, DEFAULT_DSP_VIEW_BYTRUCK, DEFAULT_MAP_USE_LOCAL, DEFAULT_MAP_USE_MAPPOINT) VALUES (False, False, False, 1, 1, 1, False, False, False, False, 0, True, False, False)"
                    ' ExecuteNonQuery on the insert command returns the number of rows affected, 1
                    ' for this single-row INSERT. That value is not checked, so success is judged
                    ' only by the absence of an exception.
                    DA_tbl_VERSIONS.InsertCommand.ExecuteNonQuery()
                Catch ex As Exception
                    ' This message carries no exception text. Unlike the table Catch blocks, it
                    ' writes neither ex.Message nor the stack trace.
                    AppendSB("Error Creating Data for Default Settings")
                    LocalLogGSB()
                End Try

            Catch ex As Exception
                ' Reached when the CREATE or one of the ALTERs fails. A failed seed INSERT never
                ' gets here, because the nested Try above handles it first.
                AppendSB("DBUEx: 4.153.26 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Thirteen increments have run, and 21 remain after this line.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TEMPLATE_PRINT_SET: a counter key with a set name, a report name and
            ' a quantity.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' PRINT_SET_QTY becomes 0 when omitted. Nothing here makes PRINT_SET_NAME unique,
                ' so one name can appear on several rows.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_PRINT_SET (PRINT_SET_ID COUNTER PRIMARY KEY, PRINT_SET_NAME TEXT(50) NOT NULL, PRINT_SET_REPORT_NAME TEXT(50) NOT NULL, PRINT_SET_QTY INT NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_REPORT_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PRINT_SET_QTY defaults to 0, so a print-set line saved without a quantity stores
                ' 0 copies rather than 1.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_PRINT_SET ALTER COLUMN PRINT_SET_QTY INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.148.20 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_WS_AUCTION_HISTORY. Its nine non-key columns include two dates and
            ' seven text columns whose widths run from 4 to 50 characters.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Widths cap each value. A 17-character VIN fits WS_AUCTION_HISTORY_FULL_VIN (20),
                ' VIN5 takes at most 5, MAKE 10, MODEL 20 and YEAR 4; longer text fails the
                ' insert. YEAR is text, but four-digit years still sort in numeric order.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_WS_AUCTION_HISTORY (WS_AUCTION_HISTORY_ID COUNTER PRIMARY KEY, WS_AUCTION_HISTORY_INVOICE_NUMBER TEXT(50) NOT NULL, WS_AUCTION_HISTORY_AUCTION_ID TEXT(15) NOT NULL, WS_AUCTION_HISTORY_UPLOAD_DATE DATETIME NOT NULL, WS_AUCTION_HISTORY_AUCTION_DATE DATETIME NOT NULL, WS_AUCTION_HISTORY_FULL_VIN TEXT(20) NOT NULL, WS_AUCTION_HISTORY_VIN5 TEXT(5) NOT NULL, WS_AUCTION_HISTORY_MAKE TEXT(10) NOT NULL, WS_AUCTION_HISTORY_MODEL TEXT(20) NOT NULL, WS_AUCTION_HISTORY_YEAR TEXT(4) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' WS_AUCTION_HISTORY_AUCTION_ID is TEXT(15), not a number. IDs compare as strings,
                ' so "100" sorts before "99".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_AUCTION_ID TEXT(15) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_UPLOAD_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_AUCTION_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_FULL_VIN TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The '.' default fits even the narrowest columns here, VIN5 at 5 characters and
                ' YEAR at 4. A longer default such as "UNKNOWN", at 7 characters, would fit
                ' neither.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_VIN5 TEXT(5) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_MAKE TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_MODEL TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_AUCTION_HISTORY ALTER COLUMN WS_AUCTION_HISTORY_YEAR TEXT(4) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            Catch ex As Exception
                AppendSB("DBUEx: 4.148.20 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_WS_TOWWEB: two YESNO flags, seven TEXT(50) columns for the company
            ' and auction details, and a 15-character member ID.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' WS_TOWWEB_MEMBER_ID defaults to "0", while the other text columns default to
                ' ".". The company and auction address columns are all TEXT(50), and
                ' WS_TOWWEB_MEMBER_ID allows only 15 characters.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_WS_TOWWEB (WS_TOWWEB_ID COUNTER PRIMARY KEY, WS_TOWWEB_AUCTION_ACTIVE YESNO NOT NULL, WS_TOWWEB_COMPANY_NAME TEXT(50) NOT NULL, WS_TOWWEB_COMPANY_PHONE TEXT(50) NOT NULL, WS_TOWWEB_AUCTION_ADDRESS TEXT(50) NOT NULL, WS_TOWWEB_AUCTION_CITY TEXT(50) NOT NULL, WS_TOWWEB_AUCTION_STATE TEXT(50) NOT NULL, WS_TOWWEB_AUCTION_ZIP TEXT(50) NOT NULL, WS_TOWWEB_AUCTION_COUNTY TEXT(50) NOT NULL, WS_TOWWEB_MEMBER YESNO NOT NULL, WS_TOWWEB_MEMBER_ID TEXT(15) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Both flags start False: WS_TOWWEB_AUCTION_ACTIVE here and WS_TOWWEB_MEMBER
                ' below.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ACTIVE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_COMPANY_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_COMPANY_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' WS_TOWWEB_AUCTION_STATE is TEXT(50), unlike the TEXT(2) state columns of the
                ' template tables. A spelled-out state name fits here but would not fit there.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_ZIP TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_AUCTION_COUNTY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The member ID default is the one-character string "0", which compares as text.
                ' Testing it against the number 0 needs a conversion first.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_WS_TOWWEB ALTER COLUMN WS_TOWWEB_MEMBER_ID TEXT(15) DEFAULT ""0"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.148.20 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_PRINT_MGR, with invoice and report names, an INT quantity, an INT
            ' status and a date.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' PRINT_MGR_QTY and PRINT_MGR_STATUS both default to 0. The status is a bare INT
                ' with no constraint, so any integer is accepted.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_MGR (PRINT_MGR_ID COUNTER PRIMARY KEY, PRINT_MGR_INVOICE TEXT(50) NOT NULL, PRINT_MGR_REPORT TEXT(50) NOT NULL, PRINT_MGR_QTY INT NOT NULL, PRINT_MGR_STATUS INT NOT NULL, PRINT_MGR_DATE DATETIME NOT NULL)"
                ' PRINT_MGR_QTY, like PRINT_SET_QTY in tbl_TEMPLATE_PRINT_SET, defaults to 0
                ' rather than 1.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_REPORT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_QTY INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_STATUS INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The date default is set last. A failure on any earlier ALTER leaves
                ' PRINT_MGR_DATE without a default, and inserts must then name the date.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_MGR ALTER COLUMN PRINT_MGR_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            Catch ex As Exception
                AppendSB("DBUEx: 4.147.19 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_QB_HISTORY, with six non-key columns: two 50-character text columns,
            ' two INT columns, a date and a 255-character alias.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' QB_HISTORY_PAYMENT_ID and QB_HISTORY_STATUS default to 0. QB_HISTORY_ALIAS
                ' allows 255 characters, the same width as the alias columns in tbl_PWD_HISTORY
                ' and tbl_SECLOG.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_HISTORY (QB_HISTORY_ID COUNTER PRIMARY KEY, QB_HISTORY_TYPE TEXT(50) NOT NULL, QB_HISTORY_INVOICE TEXT(50) NOT NULL, QB_HISTORY_PAYMENT_ID INT NOT NULL, QB_HISTORY_TRANS_DATE DATETIME NOT NULL, QB_HISTORY_ALIAS TEXT(255) NOT NULL, QB_HISTORY_STATUS INT NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' QB_HISTORY_PAYMENT_ID is INT, while PAYMENT_ID in tbl_PAYMENTS_RECEIVED is
                ' TEXT(24). The two cannot be matched without converting one side, and a text
                ' payment ID that contains letters has no INT form.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_PAYMENT_ID INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_TRANS_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_ALIAS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_HISTORY ALTER COLUMN QB_HISTORY_STATUS INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.147.19 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_QB_PARAMETERS. Its 18 non-key columns are two locations, two account
            ' names, two customer names, five NAME and DESC pairs, and two flags.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' tbl_QB_PARAMETERS has 18 non-key columns. The export and import locations are
                ' TEXT(100), so a path longer than 100 characters does not fit. Each default item
                ' has a NAME column of 50 characters and a DESC column of 100. Both flags default
                ' to False. This method inserts no row here, so the table starts empty.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_PARAMETERS (QB_ID COUNTER PRIMARY KEY, QB_EXPORT_LOC TEXT(100) NOT NULL, QB_IMPORT_LOC TEXT(100) NOT NULL, QB_DEFAULT_ACCOUNT TEXT(50) NOT NULL, QB_DEFAULT_TAX_ACCOUNT TEXT(50) NOT NULL, QB_DEFAULT_IMP_CUST TEXT(100) NOT NULL, QB_DEFAULT_TRN_CUST TEXT(100) NOT NULL, QB_DEFAULT_ITEM_BASE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_BASE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_STORAGE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_STORAGE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_MILEAGE_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_MILEAGE_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_MISC_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_MISC_DESC TEXT(100) NOT NULL, QB_DEFAULT_ITEM_TAX_NAME TEXT(50) NOT NULL, QB_DEFAULT_ITEM_TAX_DESC TEXT(100) NOT NULL, QB_SHOW_DISCLAIMER YESNO NOT NULL, QB_INVOICE_OVERLAP YESNO NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' The two location columns get their defaults first. Each is TEXT(100), so a
                ' location string of 101 characters is refused.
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
                ' The five item pairs follow one pattern: a 50-character NAME, then a
                ' 100-character DESC, each defaulting to '.'. A sixth item would take two CREATE
                ' entries and two ALTERs of this form.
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
                ' The two YESNO columns come last and start False. This block runs 18 ALTERs, one
                ' for each non-key column.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_SHOW_DISCLAIMER YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PARAMETERS ALTER COLUMN QB_INVOICE_OVERLAP YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.147.19 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_QB_PPE: a type, an invoice, an INT payment ID, an INT status and a
            ' CURRENCY amount.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' The type, invoice, payment ID, status and amount all have defaults, so an insert
                ' that supplies none of them still succeeds. QB_PPE_AMOUNT is CURRENCY.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_QB_PPE (QB_PPE_ID COUNTER PRIMARY KEY, QB_PPE_TYPE TEXT(50) NOT NULL, QB_PPE_INVOICE TEXT(50) NOT NULL, QB_PPE_PAYMENT_ID INT NOT NULL, QB_PPE_STATUS INT NOT NULL, QB_PPE_AMOUNT CURRENCY NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' QB_PPE_PAYMENT_ID is INT with default 0, the same type and default as
                ' QB_HISTORY_PAYMENT_ID, so the two columns can be compared directly.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_PAYMENT_ID INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_STATUS INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_QB_PPE ALTER COLUMN QB_PPE_AMOUNT CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.147.19 (4) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Twenty increments have run. A bar started at 0 reads 20, with 14 blocks still to
            ' come.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_DLSDATA, with 14 non-key columns: two INT columns, three dates and
            ' nine text columns.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' DLSDATA_ROWID is the counter key. DLSDATA_SEARCHID is a separate INT that
                ' defaults to 0 and is not unique, so several rows can share a search ID. The
                ' three DATETIME columns default to 1/1/1901. DLSDATA_FILENAMELOC allows 255
                ' characters and DLSDATA_PLATETYPE only 10.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DLSDATA (DLSDATA_ROWID COUNTER PRIMARY KEY, DLSDATA_SEARCHID INT NOT NULL, DLSDATA_INVOICE TEXT(50) NOT NULL, DLSDATA_VIN TEXT(50) NOT NULL, DLSDATA_LICENSE TEXT(50) NOT NULL, DLSDATA_MAKE TEXT(50) NOT NULL, DLSDATA_MODEL TEXT(50) NOT NULL, DLSDATA_YEAR TEXT(50) NOT NULL, DLSDATA_STATUS INT NOT NULL, DLSDATA_FILENAMELOC TEXT(255) NOT NULL, DLSDATA_DATE_UPLOAD DATETIME NOT NULL, DLSDATA_DATE_DOWNLOAD DATETIME NOT NULL, DLSDATA_DATE_PROCESSED DATETIME NOT NULL, DLSDATA_PRIORITYTYPE TEXT(50) NOT NULL, DLSDATA_PLATETYPE TEXT(10) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' DLSDATA_SEARCHID defaults to 0. Rows inserted without a search ID therefore all
                ' share search ID 0 and group together under it.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_SEARCHID INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_INVOICE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_VIN TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_LICENSE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_MAKE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_MODEL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DLSDATA_YEAR is TEXT(50), while WS_AUCTION_HISTORY_YEAR is TEXT(4). A year
                ' copied from this table into that one fits only if it is four characters or
                ' fewer.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_STATUS INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_FILENAMELOC TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' All three DLSDATA dates share the same fixed default. A row that was never
                ' uploaded, downloaded or processed carries that date in all three, and an
                ' ascending sort on any of them puts such rows before any later date.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_UPLOAD DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_DOWNLOAD DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_DATE_PROCESSED DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_PRIORITYTYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DLSDATA_PLATETYPE is TEXT(10), the narrowest column in tbl_DLSDATA. The
                ' one-character '.' default fits it.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSDATA ALTER COLUMN DLSDATA_PLATETYPE TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.146.18 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TEMPLATE_CHARGES_IMPOUND. The next block repeats its six non-key
            ' columns exactly for the transport charge table.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' The impound and transport charge templates share one layout. TEMPLATE_NAME is
                ' not a key here. Each charge is its own row with its own CHARGE_ID, and the
                ' charges of one template share the name; a charge inserted without a name gets
                ' "0". CHARGE_QTY and CHARGE_TAX_RATE are SINGLE, about seven significant digits,
                ' so a quantity of 1.1 reads back as roughly 1.10000002. CHARGE_BASE_RATE is
                ' CURRENCY.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_CHARGES_IMPOUND (CHARGE_ID COUNTER PRIMARY KEY, TEMPLATE_NAME TEXT(50) NOT NULL, CHARGE_CODE TEXT(50) NOT NULL, CHARGE_DESCRIPTION TEXT(50) NOT NULL, CHARGE_BASE_RATE CURRENCY NOT NULL, CHARGE_QTY SINGLE NOT NULL, CHARGE_TAX_RATE SINGLE NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' Because the TEMPLATE_NAME default is the text "0", a query for charges saved
                ' without a template name must compare against the string "0", not the number.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN TEMPLATE_NAME TEXT(50) DEFAULT ""0"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_DESCRIPTION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' CHARGE_BASE_RATE defaults to 0, and so does CHARGE_QTY two statements below. A
                ' charge saved with only its code and description stores a zero base rate and a
                ' zero quantity.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_BASE_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_QTY SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' CHARGE_TAX_RATE is SINGLE. A rate of 0.07 is held as the nearest
                ' single-precision value, about 0.0700000003, so an exact comparison with 0.07 in
                ' DOUBLE arithmetic may not match.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_IMPOUND ALTER COLUMN CHARGE_TAX_RATE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.146.18 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Twenty-two increments have run, and twelve remain after this line.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TEMPLATE_CHARGES_TRANSPORT. The two charge tables are separate, so a
            ' change to one layout does not carry over to the other. Both CREATE strings and both
            ' ALTER sets must be edited together to keep the tables matching.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Columns, types, widths and defaults match tbl_TEMPLATE_CHARGES_IMPOUND one for
                ' one.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_CHARGES_TRANSPORT (CHARGE_ID COUNTER PRIMARY KEY, TEMPLATE_NAME TEXT(50) NOT NULL, CHARGE_CODE TEXT(50) NOT NULL, CHARGE_DESCRIPTION TEXT(50) NOT NULL, CHARGE_BASE_RATE CURRENCY NOT NULL, CHARGE_QTY SINGLE NOT NULL, CHARGE_TAX_RATE SINGLE NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN TEMPLATE_NAME TEXT(50) DEFAULT ""0"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_DESCRIPTION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_BASE_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_QTY SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_CHARGES_TRANSPORT ALTER COLUMN CHARGE_TAX_RATE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.146.18 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TEMPLATE_DISPATCH, with 51 non-key columns. The ALTERs run in column
            ' order, so a failure at the twentieth ALTER would leave the last 31 columns without
            ' defaults.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' In this table TEMPLATE_NAME is the primary key, so each dispatch template is one
                ' row and saving a second template under an existing name fails. The key has no
                ' default, so every insert must supply it, within 50 characters. PICKUP_LOCATION
                ' allows 110 characters, but DROP_LOCATION only 50.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_DISPATCH (TEMPLATE_NAME TEXT(50) PRIMARY KEY, INVOICE_NUMBER TEXT(50) NOT NULL, CALL_TIME DATETIME NOT NULL, PICKUP_TIME_REQUESTED DATETIME NOT NULL, PICKUP_TIME_ESTIMATED DATETIME NOT NULL, PICKUP_TIME_ACTUAL DATETIME NOT NULL, DROP_TIME_ESTIMATED DATETIME NOT NULL, DROP_TIME_ACTUAL DATETIME NOT NULL, ESTIMATED_TRANSIT_TIME SINGLE NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_CODE TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, CONTACT_NAME TEXT(50) NOT NULL, CONTACT_PHONE TEXT(50) NOT NULL, PICKUP_LOCATION TEXT(110) NOT NULL, PICKUP_ADDRESS TEXT(50) NOT NULL, PICKUP_CITY TEXT(50) NOT NULL, PICKUP_STATE TEXT(2) NOT NULL, PICKUP_ZIP TEXT(10) NOT NULL, DROP_LOCATION TEXT(50) NOT NULL, DROP_ADDRESS TEXT(50) NOT NULL, DROP_CITY TEXT(50) NOT NULL, DROP_STATE TEXT(2) NOT NULL, DROP_ZIP TEXT(10) NOT NULL, TOTAL_DISTANCE SINGLE NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, TAX_RATE SINGLE NOT NULL, BASE_RATE CURRENCY NOT NULL, EXTRA_MILES SINGLE NOT NULL, EXTRA_MILES_RATE CURRENCY NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, CURRENT_STATUS TEXT(20) NOT NULL, DISPATCH_COMPLETE YESNO NOT NULL, QUEUE_ORDER_CURRENT SINGLE NOT NULL, QUEUE_ORDER_NEW SINGLE NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' INVOICE_NUMBER defaults to "NONE". EMPLOYEE_CODE, TRUCK_NUMBER and
                ' CURRENT_STATUS default to "UNASSIGNED", which is 10 characters and fits
                ' CURRENT_STATUS's TEXT(20). The remaining text columns default to ".".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN INVOICE_NUMBER TEXT(50) DEFAULT ""NONE"""
                ' Six DATETIME columns follow, all set to the shared fixed date. A template saved
                ' without any times has call, pickup and drop times that are all equal.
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
                ' ESTIMATED_TRANSIT_TIME is SINGLE, so a fractional value such as 1.5 can be
                ' stored. Its default is 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ESTIMATED_TRANSIT_TIME SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EMPLOYEE_CODE TEXT(50) DEFAULT ""UNASSIGNED"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT ""UNASSIGNED"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CONTACT_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CONTACT_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' Because PICKUP_LOCATION is TEXT(110) and DROP_LOCATION is TEXT(50), a location
                ' text between 51 and 110 characters long fits as a pickup but is refused as a
                ' drop.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_LOCATION TEXT(110) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PICKUP_STATE and DROP_STATE are TEXT(2). The one-character "." default fits, but
                ' any value longer than two characters does not.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The ZIP columns are TEXT(10), enough for a nine-digit ZIP written with its
                ' hyphen, which takes 10 characters.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_LOCATION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TOTAL_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' BILLING_NAME is TEXT(150), three times the 50 characters of most text columns in
                ' this table.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' BASE_RATE and EXTRA_MILES_RATE are CURRENCY, while EXTRA_MILES is SINGLE. All
                ' three default to 0, so a template saved without rates stores zero in each.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN BASE_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EXTRA_MILES SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN EXTRA_MILES_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN COMMENTS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' This is the third "UNASSIGNED" default. CURRENT_STATUS is TEXT(20), so a status
                ' longer than 20 characters is refused, even though the other two columns with
                ' this default allow 50.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN CURRENT_STATUS TEXT(20) DEFAULT ""UNASSIGNED"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DISPATCH_COMPLETE is the only YESNO column in this table, and it starts False.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DISPATCH_COMPLETE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' QUEUE_ORDER_CURRENT and QUEUE_ORDER_NEW are SINGLE, so queue positions can hold
                ' fractional values; both default to 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN QUEUE_ORDER_CURRENT SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN QUEUE_ORDER_NEW SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PICKUP_RATE and DROP_RATE, the last two ALTERs, are CURRENCY. Once DROP_RATE's
                ' default is set, all 51 non-key columns have one.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PICKUP_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DROP_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.146.18 (4) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Twenty-four increments have run, and ten remain after this line.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TEMPLATE_IMPOUNDS, which has the longest column list and the longest
            ' run of ALTERs in this method.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' As in tbl_TEMPLATE_DISPATCH, TEMPLATE_NAME is the primary key with no default,
                ' so names must be unique and supplied on insert. Address widths vary.
                ' AUCTION_NAME_STREET and RELEASE_NAME_STREET are TEXT(25) and their city columns
                ' TEXT(20). Every RO_, LO_ and SO_ column is TEXT(50), including the state
                ' columns. IMPOUND_LOC_STATE, AUCTION_NAME_STATE and RELEASE_NAME_STATE take only
                ' two characters.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_IMPOUNDS (TEMPLATE_NAME TEXT(50) PRIMARY KEY, CALL_NUMBER TEXT(50) NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_NAME TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, IMPOUND_START DATETIME NOT NULL, IMPOUND_END DATETIME NOT NULL, IMPOUND_LOC TEXT(110) NOT NULL, IMPOUND_LOC_ST_ADD TEXT(50) NOT NULL, IMPOUND_LOC_CITY TEXT(50) NOT NULL, IMPOUND_LOC_STATE TEXT(2) NOT NULL, IMPOUND_LOC_ZIP TEXT(10) NOT NULL, AGENCY_NAME TEXT(50) NOT NULL, AGENCY_HOURLY_RATE CURRENCY NOT NULL, AGENCY_DAILY_RATE CURRENCY NOT NULL, AGENT_NAME TEXT(50) NOT NULL, PRIVATE_TOW YESNO NOT NULL, TAX_RATE SINGLE NOT NULL, HOLD_TIME SINGLE NOT NULL, STORAGE_LOT TEXT(50) NOT NULL, REMOVE_STORAGE SINGLE NOT NULL, NO_STORAGE_LIMIT YESNO NOT NULL, ABANDONED YESNO NOT NULL, AVR_RETURNED DATETIME NOT NULL, PRINT_NOI YESNO NOT NULL, PRINT_NOCAS YESNO NOT NULL, PRINT_AVR YESNO NOT NULL, AUCTION_ADVERTISED DATETIME NOT NULL, AUCTION_DATE DATETIME NOT NULL, AUCTION_NAME TEXT(50) NOT NULL, AUCTION_NAME_PHONE TEXT(50) NOT NULL, AUCTION_NAME_STREET TEXT(25) NOT NULL, AUCTION_NAME_CITY TEXT(20) NOT NULL, AUCTION_NAME_STATE TEXT(2) NOT NULL, AUCTION_NAME_ZIP TEXT(10) NOT NULL, AUCTION_DRIVER_LICENSE TEXT(30) NOT NULL, RELEASE_DATE DATETIME NOT NULL, RELEASE_NAME TEXT(50) NOT NULL, RELEASE_NAME_PHONE TEXT(50) NOT NULL, RELEASE_NAME_STREET TEXT(25) NOT NULL, RELEASE_NAME_CITY TEXT(20) NOT NULL, RELEASE_NAME_STATE TEXT(2) NOT NULL, RELEASE_NAME_ZIP TEXT(10) NOT NULL, RELEASE_DRIVER_LICENSE TEXT(30) NOT NULL, REMOVE_INVENTORY YESNO NOT NULL, PAYMENT_DEPOSIT YESNO NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, COURT_NAME TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, AUTHORIZED_AGENT TEXT(50) NOT NULL, RO_NAME TEXT(50) NOT NULL, RO_ADDRESS TEXT(50) NOT NULL, RO_CITY TEXT(50) NOT NULL, RO_STATE TEXT(50) NOT NULL, RO_ZIP TEXT(50) NOT NULL, RO_PHONE TEXT(50) NOT NULL, LO_NAME TEXT(50) NOT NULL, LO_ADDRESS TEXT(50) NOT NULL, LO_CITY TEXT(50) NOT NULL, LO_STATE TEXT(50) NOT NULL, LO_ZIP TEXT(50) NOT NULL, LO_PHONE TEXT(50) NOT NULL, SO_NAME TEXT(50) NOT NULL, SO_ADDRESS TEXT(50) NOT NULL, SO_CITY TEXT(50) NOT NULL, SO_STATE TEXT(50) NOT NULL, SO_ZIP TEXT(50) NOT NULL, SO_PHONE TEXT(50) NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, OFFICER_NAME TEXT(50) NOT NULL, OFFICER_BADGE TEXT(15) NOT NULL, INCIDENT_NUMBER TEXT(30) NOT NULL, INFRACTION_NUMBER TEXT(30) NOT NULL, RFI TEXT(255) NOT NULL, COLLECTIONS CURRENCY NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL, SALVAGE_VALUE CURRENCY NOT NULL, VEHICLE_ENGINE_NUMBER TEXT(50) NOT NULL, RELEASE_ALIAS TEXT(255) NOT NULL, CERTIFIED_MAIL TEXT(50) NOT NULL)"
                ' Jet limits a table to 255 fields, and this table stays well below that. The
                ' CREATE still runs as a single statement, so one malformed column definition
                ' anywhere in it makes the whole CREATE fail, and the table is not made.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' CALL_NUMBER defaults to "NONE", as INVOICE_NUMBER does in tbl_TEMPLATE_DISPATCH.
                ' EMPLOYEE_NAME and TRUCK_NUMBER default to "." in this table, not "UNASSIGNED".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN CALL_NUMBER TEXT(50) DEFAULT ""NONE"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN EMPLOYEE_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' IMPOUND_START and IMPOUND_END share the fixed date default, so a template saved
                ' without either shows an impound of zero length.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_START DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_END DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' IMPOUND_LOC is TEXT(110), the same width as PICKUP_LOCATION in the dispatch and
                ' transport templates. The street address column below it allows only 50
                ' characters.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC TEXT(110) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_ST_ADD TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN IMPOUND_LOC_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AGENCY_HOURLY_RATE and AGENCY_DAILY_RATE are CURRENCY, while HOLD_TIME and
                ' REMOVE_STORAGE further down are SINGLE. All four default to 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_HOURLY_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENCY_DAILY_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AGENT_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PRIVATE_TOW is the first of this table's YESNO flags. Every flag here defaults
                ' to False.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRIVATE_TOW YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' TAX_RATE is SINGLE with default 0, the same type and default as TAX_RATE in
                ' tbl_TEMPLATE_DISPATCH and tbl_TEMPLATE_TRANSPORTS.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN HOLD_TIME SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN STORAGE_LOT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN REMOVE_STORAGE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN NO_STORAGE_LIMIT YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN ABANDONED YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AVR_RETURNED, AUCTION_ADVERTISED, AUCTION_DATE and RELEASE_DATE all default to
                ' 1/1/1901. An impound template saved without them stores that date in each.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AVR_RETURNED DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PRINT_NOI, PRINT_NOCAS and PRINT_AVR are set one after another and all start
                ' False, so a template saved without them has all three flags off.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_NOI YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_NOCAS YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PRINT_AVR YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_ADVERTISED DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AUCTION_NAME_STREET is TEXT(25). A street line of 26 characters or more is
                ' refused here, although the same text fits IMPOUND_LOC_ST_ADD at 50.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_STREET TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_CITY TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_NAME_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' AUCTION_DRIVER_LICENSE and RELEASE_DRIVER_LICENSE are TEXT(30), while
                ' VEHICLE_DRIVER_NUMBER further down is TEXT(50).
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUCTION_DRIVER_LICENSE TEXT(30) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_STREET TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_CITY TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_NAME_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_DRIVER_LICENSE TEXT(30) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN REMOVE_INVENTORY YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PAYMENT_DEPOSIT YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' BILLING_NAME is TEXT(150), the same width as in the dispatch and transport
                ' templates, so a billing name copied between those tables fits in each.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COURT_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN COMMENTS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN AUTHORIZED_AGENT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The RO_, LO_ and SO_ groups each hold six columns: name, address, city, state,
                ' zip and phone. Together they take 18 ALTERs.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_ZIP TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RO_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_ZIP TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN LO_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_ZIP TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SO_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The twelve VEHICLE_ columns from VIN to DRIVER_STATE match those of
                ' tbl_TEMPLATE_DISPATCH in name, width and default.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN OFFICER_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' OFFICER_BADGE is TEXT(15), and INCIDENT_NUMBER and INFRACTION_NUMBER are
                ' TEXT(30).
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN OFFICER_BADGE TEXT(15) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN INCIDENT_NUMBER TEXT(30) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN INFRACTION_NUMBER TEXT(30) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RFI TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' COLLECTIONS is CURRENCY with default 0, as is SALVAGE_VALUE a few statements
                ' below.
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
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN SALVAGE_VALUE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' VEHICLE_ENGINE_NUMBER, RELEASE_ALIAS and CERTIFIED_MAIL come after the rates in
                ' the CREATE, and their defaults are set last, in the same order.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN VEHICLE_ENGINE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN RELEASE_ALIAS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' This is the final ALTER of the largest block. With one statement per column,
                ' this block makes more calls to ExecuteNonQuery than any other.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN CERTIFIED_MAIL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' Any failure among this block's ALTERs lands here. Because they run in column
                ' order, the log shows only that the attribute step began, not which column it had
                ' reached.
                AppendSB("DBUEx: 4.146.18 (5) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Twenty-five increments have run, and nine remain after this line.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Same primary-key rule on TEMPLATE_NAME. The route, rate and vehicle columns
                ' match tbl_TEMPLATE_DISPATCH in name, type and width. The differences: the times
                ' are TOW_START and TOW_END, the pickup, drop and status columns are absent,
                ' COLLECTIONS is added, and EMPLOYEE_CODE and TRUCK_NUMBER default to "." rather
                ' than "UNASSIGNED".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TEMPLATE_TRANSPORTS (TEMPLATE_NAME TEXT(50) PRIMARY KEY, CALL_NUMBER TEXT(50) NOT NULL, COMPANY_NAME TEXT(50) NOT NULL, EMPLOYEE_CODE TEXT(50) NOT NULL, TRUCK_NUMBER TEXT(50) NOT NULL, TOW_START DATETIME NOT NULL, TOW_END DATETIME NOT NULL, CONTACT_NAME TEXT(50) NOT NULL, CONTACT_PHONE TEXT(50) NOT NULL, PICKUP_LOCATION TEXT(110) NOT NULL, PICKUP_ADDRESS TEXT(50) NOT NULL, PICKUP_CITY TEXT(50) NOT NULL, PICKUP_STATE TEXT(2) NOT NULL, PICKUP_ZIP TEXT(10) NOT NULL, DROP_LOCATION TEXT(50) NOT NULL, DROP_ADDRESS TEXT(50) NOT NULL, DROP_CITY TEXT(50) NOT NULL, DROP_STATE TEXT(2) NOT NULL, DROP_ZIP TEXT(10) NOT NULL, TOTAL_DISTANCE SINGLE NOT NULL, BILLING_NAME TEXT(150) NOT NULL, PO_NUMBER TEXT(50) NOT NULL, TAX_RATE SINGLE NOT NULL, BASE_RATE CURRENCY NOT NULL, EXTRA_MILES SINGLE NOT NULL, EXTRA_MILES_RATE CURRENCY NOT NULL, VEHICLE_VIN TEXT(50) NOT NULL, VEHICLE_MAKE TEXT(50) NOT NULL, VEHICLE_MODEL TEXT(50) NOT NULL, VEHICLE_YEAR TEXT(50) NOT NULL, VEHICLE_BODY TEXT(50) NOT NULL, VEHICLE_COLOR TEXT(50) NOT NULL, VEHICLE_LICENSE_NUMBER TEXT(50) NOT NULL, VEHICLE_LICENSE_STATE TEXT(50) NOT NULL, VEHICLE_LICENSE_YEAR TEXT(50) NOT NULL, VEHICLE_LICENSE_TYPE TEXT(50) NOT NULL, VEHICLE_DRIVER_NUMBER TEXT(50) NOT NULL, VEHICLE_DRIVER_STATE TEXT(50) NOT NULL, COMMENTS TEXT(255) NOT NULL, COLLECTIONS CURRENCY NOT NULL, PICKUP_DISTANCE SINGLE NOT NULL, DROP_DISTANCE SINGLE NOT NULL, PICKUP_RATE CURRENCY NOT NULL, DROP_RATE CURRENCY NOT NULL)"
                ' tbl_TEMPLATE_TRANSPORTS has 43 non-key columns, and the ALTERs below give each
                ' of them a default, in the order of the CREATE.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' CALL_NUMBER defaults to "NONE", as it does in tbl_TEMPLATE_IMPOUNDS.
                ' tbl_TEMPLATE_DISPATCH has no CALL_NUMBER and gives that default to
                ' INVOICE_NUMBER instead.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CALL_NUMBER TEXT(50) DEFAULT ""NONE"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COMPANY_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EMPLOYEE_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TRUCK_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' TOW_START and TOW_END take the shared fixed date, so a transport template saved
                ' without them has a start equal to its end.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOW_START DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOW_END DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CONTACT_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CONTACT_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_LOCATION TEXT(110) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PICKUP_STATE and DROP_STATE keep the two-character width they have in
                ' tbl_TEMPLATE_DISPATCH.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_LOCATION TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_STATE TEXT(2) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_ZIP TEXT(10) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TOTAL_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN BILLING_NAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PO_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN TAX_RATE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN BASE_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EXTRA_MILES SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN EXTRA_MILES_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_VIN TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_MAKE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_MODEL TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_BODY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_COLOR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_YEAR TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_LICENSE_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_DRIVER_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN VEHICLE_DRIVER_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COMMENTS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' COLLECTIONS is CURRENCY with default 0, the same as in tbl_TEMPLATE_IMPOUNDS.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN COLLECTIONS CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_DISTANCE SINGLE DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_RATE CURRENCY DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.146.18 (6) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_DLSCONFIG, with 14 non-key columns of text, INT and YESNO types.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' DLSCONFIG_IP is TEXT(39). Eight groups of four hex digits plus seven colons
                ' gives 8 × 4 + 7 = 39 characters, the longest full IPv6 text form; an IPv4
                ' address needs at most 15. DLSCONFIG_HOST allows only 25 characters. The port and
                ' timeout columns default to 0 and the flags to False. No row is inserted, so the
                ' table starts empty.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_DLSCONFIG (DLSCONFIG_ID COUNTER PRIMARY KEY, DLSCONFIG_IP TEXT(39) NOT NULL, DLSCONFIG_HOST TEXT(25) NOT NULL, DLSCONFIG_PORT INT NOT NULL, DLSCONFIG_TIMEOUT INT NOT NULL, DLSCONFIG_USESOCKS YESNO NOT NULL, DLSCONFIG_skLEVEL TEXT(5) NOT NULL, DLSCONFIG_skSERVER TEXT(25) NOT NULL, DLSCONFIG_skPORT INT NOT NULL, DLSCONFIG_skUSER TEXT(25) NOT NULL, DLSCONFIG_skPASSWORD TEXT(25) NOT NULL, DLSCONFIG_USERNAME TEXT(255) NOT NULL, DLSCONFIG_CLIENTCODE TEXT(255) NOT NULL, DLSCONFIG_PASSWORD TEXT(255) NOT NULL, DLSCONFIG_SAVEPASS YESNO NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_IP TEXT(39) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_HOST TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DLSCONFIG_PORT and DLSCONFIG_skPORT are 32-bit INT columns, wide enough for any
                ' port number from 0 to 65,535. Nothing here rejects larger or negative values.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_PORT INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_TIMEOUT INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_USESOCKS YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DLSCONFIG_skLEVEL is TEXT(5), so only values of five characters or fewer fit.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skLEVEL TEXT(5) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skSERVER TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skPORT INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skUSER TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_skPASSWORD TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' DLSCONFIG_USERNAME, DLSCONFIG_CLIENTCODE and DLSCONFIG_PASSWORD allow 255
                ' characters each, far more than the 25 allowed for the sk user and password
                ' columns above.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_USERNAME TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_CLIENTCODE TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_PASSWORD TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DLSCONFIG ALTER COLUMN DLSCONFIG_SAVEPASS YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.145.17 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_LIEN_CA, with 22 non-key columns: one text invoice, ten DATETIME
            ' columns and eleven YESNO flags.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Several YESNO columns pair with a DATETIME column, such as CA_OPPOSITION with
                ' CA_OPPOSITION_DATE and CA_COURT_ACTION_FILED with CA_COURT_FILE_DATE. Every flag
                ' defaults to False and every date to 1/1/1901.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LIEN_CA (CA_ID COUNTER PRIMARY KEY, CA_INVOICE_NUMBER TEXT(50) NOT NULL, CA_INF1126_PRINT DATETIME NOT NULL, CA_INF1126_RETURN DATETIME NOT NULL, CA_STOP YESNO NOT NULL, CA_LSU_CONTACTED YESNO NOT NULL, CA_STOP_CLEARED DATETIME NOT NULL, CA_DMV_RECORD YESNO NOT NULL, CA_REG6xx_PRINT DATETIME NOT NULL, CA_LIEN_SALE_APPROVED YESNO NOT NULL, CA_LSA_DATE DATETIME NOT NULL, CA_ADVERTISE_DATE DATETIME NOT NULL, CA_OPPOSITION YESNO NOT NULL, CA_OPPOSITION_DATE DATETIME NOT NULL, CA_COURT_ACTION_FILED YESNO NOT NULL, CA_COURT_FILE_DATE DATETIME NOT NULL, CA_OPPOSITION_CLEARED YESNO NOT NULL, CA_OPP_CLEAR_DATE DATETIME NOT NULL, CA_OPP_CLEAR_RELEASE YESNO NOT NULL, CA_OPP_CLEAR_COURT YESNO NOT NULL, CA_OPP_CLEAR_CVC22851 YESNO NOT NULL, CA_OPP_REQUEST_LS YESNO NOT NULL, CA_OPP_REQUEST_LS_DATE DATETIME NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' CA_INF1126_PRINT and CA_INF1126_RETURN both take the fixed date default, so a
                ' row saved without them shows the return on the same date as the print.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INF1126_PRINT DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_INF1126_RETURN DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' CA_STOP pairs with CA_STOP_CLEARED two statements below, a flag followed by a
                ' date, the same pattern the opposition columns use.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_STOP YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LSU_CONTACTED YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_STOP_CLEARED DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_DMV_RECORD YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_REG6xx_PRINT DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LIEN_SALE_APPROVED YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_LSA_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_ADVERTISE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_COURT_ACTION_FILED YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_COURT_FILE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPPOSITION_CLEARED YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_RELEASE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' CA_OPP_CLEAR_RELEASE, CA_OPP_CLEAR_COURT and CA_OPP_CLEAR_CVC22851 are three
                ' separate flags with no dates of their own. All start False, and nothing here
                ' stops two or three of them from being True on the same row.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_COURT YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_CLEAR_CVC22851 YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_REQUEST_LS YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LIEN_CA ALTER COLUMN CA_OPP_REQUEST_LS_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.145.17 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TASKS, with ten non-key columns: two times, five short text columns,
            ' a 255-character description, an INT priority and a completion flag.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Start and end times both default to 1/1/1901, so a task inserted without times
                ' has an end time equal to its start. TASK_PRIORITY defaults to 0 and
                ' TASK_COMPLETE to False.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TASKS (TASK_ID COUNTER PRIMARY KEY, TASK_START_TIME DATETIME NOT NULL, TASK_END_TIME DATETIME NOT NULL, TASK_CREATED_BY TEXT(50) NOT NULL, TASK_ASSIGNED_TO TEXT(50) NOT NULL, TASK_LOCATION TEXT(100) NOT NULL, TASK_PRIORITY INT NOT NULL, TASK_SUBJECT TEXT(50) NOT NULL, TASK_DESCRIPTION TEXT(255) NOT NULL, TASK_TYPE TEXT(20) NOT NULL, TASK_COMPLETE YESNO NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_START_TIME DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_END_TIME DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_CREATED_BY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_ASSIGNED_TO TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_LOCATION TEXT(100) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' TASK_PRIORITY is INT with default 0. Nothing here limits its range, so any
                ' 32-bit integer is accepted.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_PRIORITY INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_SUBJECT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_DESCRIPTION TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' TASK_TYPE is TEXT(20), narrower than the 50-character subject and the
                ' 255-character description.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_TYPE TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TASKS ALTER COLUMN TASK_COMPLETE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.145.17 (3) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_TXTMSGS, with a date, a 50-character recipient and subject, two
            ' 255-character body columns and an INT status.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Each body column holds 255 characters, so one row carries at most 2 × 255 = 510
                ' characters of body text. TXTMSG_STATUS defaults to 0.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_TXTMSGS (TXTMSG_ID COUNTER PRIMARY KEY, TXTMSG_DATE DATETIME NOT NULL, TXTMSG_RECIPIENT TEXT(50) NOT NULL, TXTMSG_SUBJECT TEXT(50) NOT NULL, TXTMSG_BODY1 TEXT(255) NOT NULL, TXTMSG_BODY2 TEXT(255) NOT NULL, TXTMSG_STATUS INT NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_RECIPIENT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_SUBJECT TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' Both body columns default to '.'. A row holding a one-part message therefore has
                ' '.' in TXTMSG_BODY2, not an empty string.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_BODY1 TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_BODY2 TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' TXTMSG_STATUS starts at 0. Like the other status columns in this method, it is a
                ' bare INT with no constraint.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TXTMSGS ALTER COLUMN TXTMSG_STATUS INT DEFAULT 0"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.145.17 (4) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Thirty increments have run. A bar started at 0 reads 30, with four blocks left.
            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_PRINT_CONFIG, the second of the two blocks that seed a row after
            ' creating their table.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' The tray columns are TEXT(50) and their default "7" is a string, not a number,
                ' so a reader must convert it before any numeric use. Each printer name is limited
                ' to 100 characters.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PRINT_CONFIG (PRINT_ID COUNTER PRIMARY KEY, PRINT_DEFAULT_PRINTER TEXT(100) NOT NULL, PRINT_DEFAULT_TRAY TEXT(50) NOT NULL, PRINT_ENV_PRINTER TEXT(100) NOT NULL, PRINT_ENV_TRAY TEXT(50) NOT NULL, PRINT_LABEL_PRINTER TEXT(100) NOT NULL, PRINT_LABEL_TRAY TEXT(50) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_DEFAULT_PRINTER TEXT(100) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' The tray default "7" is written here with the double-quote delimiter, while the
                ' seed INSERT below writes the same value as '7'. Both reach Jet as the same
                ' one-character string.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_DEFAULT_TRAY TEXT(50) DEFAULT ""7"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_ENV_PRINTER TEXT(100) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_ENV_TRAY TEXT(50) DEFAULT ""7"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_LABEL_PRINTER TEXT(100) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PRINT_CONFIG ALTER COLUMN PRINT_LABEL_TRAY TEXT(50) DEFAULT ""7"""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                ' As with tbl_DEFAULT_SETTINGS, the row is inserted only on the start that creates
                ' the table, and only if every ALTER above succeeded.
                AppendSB("Create Data...")
                ' On a start where tbl_PRINT_CONFIG already existed, control never reaches this
                ' point, so the existing table keeps whatever rows it had, even if it has none.
                LocalLogGSB()

                ' The nested Try gives the seed its own Catch. A failed INSERT here logs "Error
                ' Creating Data for Print Config" and leaves the new table and its defaults in
                ' place.
                Try
                    ' The seed values equal the column defaults: '.' for each printer and '7' for
                    ' each tray. This row therefore matches what an insert naming no columns would
                    ' produce. PRINT_ID comes from the counter.
                    DA_tbl_VERSIONS.InsertCommand.CommandText = "INSERT INTO tbl_PRINT_CONFIG (PRINT_DEFAULT_PRINTER, PRINT_DEFAULT_TRAY, PRINT_ENV_PRINTER, PRINT_ENV_TRAY, PRINT_LABEL_PRINTER, PRINT_LABEL_TRAY) VALUES ('.', '7', '.', '7', '.', '7')"
                    ' Like the settings seed, this runs on InsertCommand, and the returned count
                    ' of affected rows is not checked.
                    DA_tbl_VERSIONS.InsertCommand.ExecuteNonQuery()
                Catch ex As Exception
                    AppendSB("Error Creating Data for Print Config")
                    LocalLogGSB()
                End Try

            Catch ex As Exception
                AppendSB("DBUEx: 4.145.15 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_INTERESTED_PARTIES, with nine TEXT(50) columns after the counter key.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' Nothing here makes IP_INVOICE_NUMBER unique, so one invoice can have several
                ' rows. Every non-key column, IP_NOTES included, is TEXT(50) and defaults to ".".
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_INTERESTED_PARTIES (IP_ID COUNTER PRIMARY KEY, IP_NAME TEXT(50) NOT NULL, IP_ADDRESS TEXT(50) NOT NULL, IP_CITY TEXT(50) NOT NULL, IP_STATE TEXT(50) NOT NULL, IP_ZIP TEXT(50) NOT NULL, IP_PHONE TEXT(50) NOT NULL, IP_NOTES TEXT(50) NOT NULL, IP_TYPE TEXT(50) NOT NULL, IP_INVOICE_NUMBER TEXT(50) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_NAME TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_ADDRESS TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' IP_STATE and IP_ZIP are TEXT(50), far wider than the two-character state and
                ' ten-character ZIP columns of the template tables.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_STATE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_ZIP TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_PHONE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_NOTES TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' IP_INVOICE_NUMBER gets its default last. A failure on any earlier ALTER leaves
                ' it without one, and rows would then have to name their invoice.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_INTERESTED_PARTIES ALTER COLUMN IP_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.141.12 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_PROPERTY, keyed by a caller-supplied account number, with 25 non-key
            ' columns.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' The key is PROPERTY_ACCOUNT_NUMBER TEXT(50) with no default, so each insert must
                ' supply a distinct account number; a duplicate fails. The ZIP columns are
                ' TEXT(12), which holds a nine-digit ZIP written with its hyphen, for example
                ' 12345-6789 at 10 characters. The state columns allow 25 characters, and
                ' PROPERTY_INACTIVE starts False on rows that leave it out.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_PROPERTY (PROPERTY_ACCOUNT_NUMBER TEXT(50) PRIMARY KEY, PROPERTY_NAME TEXT(150) NOT NULL, PROPERTY_ADDRESS TEXT(150) NOT NULL, PROPERTY_CITY TEXT(50) NOT NULL, PROPERTY_STATE TEXT(25) NOT NULL, PROPERTY_ZIP TEXT(12) NOT NULL, PROPERTY_MAILING_ADDRESS TEXT(150) NOT NULL, PROPERTY_MAILING_CITY TEXT(50) NOT NULL, PROPERTY_MAILING_STATE TEXT(25) NOT NULL, PROPERTY_MAILING_ZIP TEXT(12) NOT NULL, PROPERTY_OWNER_NAME TEXT(150) NOT NULL, PROPERTY_OWNER_ADDRESS TEXT(150) NOT NULL, PROPERTY_OWNER_CITY TEXT(50) NOT NULL, PROPERTY_OWNER_STATE TEXT(25) NOT NULL, PROPERTY_OWNER_ZIP TEXT(12) NOT NULL, PROPERTY_OWNER_PHONE TEXT(20) NOT NULL, PROPERTY_DESCRIPTION TEXT(255) NOT NULL, PROPERTY_COMMENTS TEXT(255) NOT NULL, PROPERTY_EFFECTIVE_DATE DATETIME NOT NULL, PROPERTY_RENEWAL_DATE DATETIME NOT NULL, PROPERTY_CONTRACT_TYPE TEXT(50) NOT NULL, PROPERTY_PHONE TEXT(20) NOT NULL, PROPERTY_FAX TEXT(20) NOT NULL, PROPERTY_BILLING_CODE TEXT(50) NOT NULL, PROPERTY_BILLING_NAME TEXT(255) NOT NULL, PROPERTY_INACTIVE YESNO NOT NULL)"
                ' As with PAYMENT_ID, Jet's text comparison ignores case, so the account numbers
                ' "a100" and "A100" collide on this key and the second insert fails.
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' The ALTERs start with PROPERTY_NAME because the key column, first in the CREATE,
                ' takes no default. Twenty-five statements follow, one for each of the other
                ' columns.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_NAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_ADDRESS TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_STATE TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_ZIP TEXT(12) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_ADDRESS TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_STATE TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_MAILING_ZIP TEXT(12) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_NAME TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_ADDRESS TEXT(150) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_CITY TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_STATE TEXT(25) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_ZIP TEXT(12) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_OWNER_PHONE TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_DESCRIPTION TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_COMMENTS TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PROPERTY_EFFECTIVE_DATE and PROPERTY_RENEWAL_DATE share the fixed date default,
                ' so a property saved without either has a renewal date equal to its effective
                ' date.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_EFFECTIVE_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_RENEWAL_DATE DATETIME DEFAULT #1/1/1901#"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_CONTRACT_TYPE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PROPERTY_PHONE, PROPERTY_FAX and PROPERTY_OWNER_PHONE are all TEXT(20).
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_PHONE TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_FAX TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_BILLING_CODE TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_BILLING_NAME TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' PROPERTY_INACTIVE is the only YESNO column in this table, and its default is the
                ' last one set.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_PROPERTY ALTER COLUMN PROPERTY_INACTIVE YESNO DEFAULT FALSE"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                AppendSB("DBUEx: 4.141.12 (2) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ProgressBar1.Value += 1
            ProgressBar1.Refresh()

            ' This opens tbl_LINKED_FILES, the last of the 34 blocks.
            Try
                AppendSB("Create New...")
                LocalLogGSB()
                ' LINKED_FILE_NAME and LINKED_FILE_LOCATION each allow 255 characters. Nothing
                ' here makes a name unique per invoice, so the same file can be linked to one
                ' invoice more than once.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LINKED_FILES (LINKED_FILE_ID COUNTER PRIMARY KEY, LINKED_FILE_INVOICE_NUMBER TEXT(50) NOT NULL, LINKED_FILE_NAME TEXT(255) NOT NULL, LINKED_FILE_LOCATION TEXT(255) NOT NULL, LINKED_FILE_TYPE TEXT(20) NOT NULL)"
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

                AppendSB("Create Attributes...")
                LocalLogGSB()
                ' LINKED_FILE_INVOICE_NUMBER is TEXT(50), the width most tables here use for their
                ' invoice columns.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_INVOICE_NUMBER TEXT(50) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_NAME TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_LOCATION TEXT(255) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
                ' LINKED_FILE_TYPE is TEXT(20). A file whose type was not given stores the '.'
                ' default.
                DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_TYPE TEXT(20) DEFAULT ""."""
                DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch ex As Exception
                ' This is the last per-table Catch. After it, only the final increment and the
                ' outer Catch remain.
                AppendSB("DBUEx: 4.140.9 (1) Table Already Exists")
                If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
                LocalLogGSB()
            End Try

            ' Worked example: a bar starting at Value 0 with Maximum 34 reaches its Maximum
            ' exactly on this line. With Maximum 33, this same line throws and the outer Catch
            ' runs; since no blocks remain, the only step lost is the final Refresh.
            ProgressBar1.Value += 1
            ' After this last block ProgressBar1.Value has grown by exactly 34 from where it
            ' started.
            ProgressBar1.Refresh()


        Catch ex As Exception
            ' The form name and method name are appended first, so the message and stack trace
            ' that follow are tied to this method in the log.
            AppendSB(Name.ToString & ": CreateTables")
            ' The message and stack are always written here, unlike the per-table Catch blocks,
            ' which skip them when the message says "already exists".
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' The outer Catch is the only place in this method that calls LogGSB; every other log
            ' step calls LocalLogGSB.
            LogGSB()
            ' ProcessingPause is True only while the modal message box is open. MsgBox blocks
            ' until the user clicks OK; the flag is then cleared and the method returns with the
            ' remaining tables skipped.
            ProcessingPause = True
            ' The box text is "An error has been detected: ", then two line breaks, the message,
            ' one line break and the stack trace. The caption is the form's Text with " Error"
            ' appended, for example "Setup Error" for a form titled "Setup". MsgBoxStyle.OkOnly
            ' offers a single OK button, so the user can only acknowledge the box.
            MsgBox("An error has been detected: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, MsgBoxStyle.OkOnly, Text.ToString & " Error")
            ProcessingPause = False
        Finally
        End Try

    End Sub

End Class
