Imports System.Data.OleDb


Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "4.155.28 to 4.156.29"
    ''' <summary>
    ''' Moves the schema from 4.155.28 to 4.156.29 in ten steps, each in its own Try block. A
    ''' failing statement skips only the rest of its own step. The exception is logged and the next
    ''' step still runs, so step 10 records the new version and Update_4_156_29 is called even when
    ''' earlier steps failed.
    ''' </summary>
    Private Sub Update_4_155_28()
        ' The header is written before any SQL runs. Every statement in this method goes through
        ' DA_tbl_VERSIONS, so its SelectCommand and UpdateCommand must exist and have an open
        ' connection. Otherwise each Try raises, its Catch logs the error, and control still
        ' reaches the version step and the next upgrade.
        AppendSB("Updating Database: 4.155.28 to 4.156.29")
        LocalLogGSB()
        'This is the Update from 4.155.28 to 4.156.29 SQL Code
        'UPDATE PORTION ------------------------------------------
        Try
            ' Columns are added first, and their defaults are set afterwards by separate ALTER
            ' COLUMN statements in the same Try. If any ADD COLUMN fails, every later statement in
            ' this step is skipped, including all the defaults below. A rerun that finds the first
            ' column already present skips the whole step this way.
            AppendSB("Step 1 of 10")
            AppendSB("Create Additions...")
            ' LocalLogGSB follows each group of AppendSB calls here. The lines for a step are
            ' therefore handed to it before that step's first statement can throw, and the step
            ' number is already logged when the Catch adds its own lines.
            LocalLogGSB()
            'tbl_DISPATCH
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN ACCT_REFERENCE TEXT(50) NOT NULL"
            ' The value ExecuteNonQuery returns is dropped throughout this method; a statement
            ' counts as done only because it did not throw. Nothing here undoes statements that
            ' completed before a later one in the same step raised.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN DEPT_RECORD TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Worked example: if the ADD for REASON_CODE raises, ACCT_REFERENCE and DEPT_RECORD
            ' stay in tbl_DISPATCH. REASON_CODE and the four columns after it are not added on
            ' this run, and none of the seven columns receives its default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN REASON_CODE TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN PD_CODE TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' ZONE_NUMBER is TEXT(50), so its values are stored as strings and sort as text, with
            ' "10" coming before "9".
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN ZONE_NUMBER TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The two odometer columns are DOUBLE, the only floating-point columns this method
            ' adds with ADD COLUMN. Every other added column is text or DATETIME, apart from the
            ' INT in step 2.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' ODOMETER_END is added before ODOMETER_START. The order decides only which of the two
            ' exists if the later ADD raises.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            ' The default statements start only after every ADD in the step has run, since ALTER
            ' COLUMN needs the column to be there already.
            LocalLogGSB()
            'tbl_DISPATCH
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN ACCT_REFERENCE TEXT(50) DEFAULT "".""" 
            ' Each ALTER COLUMN restates the type and size given in the ADD, here TEXT(50). The
            ' statement redefines the column, so a different size written here would change the
            ' column rather than only add a default.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN DEPT_RECORD TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN REASON_CODE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN PD_CODE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN ZONE_NUMBER TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Numeric columns default to 0. A default applies only to rows inserted after it is
            ' set; rows already in the table are not filled in by this statement.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_DISPATCH ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' All log calls for a failure share one line. The number in parentheses names the step
            ' whose Try failed, for example "(1)" for the tbl_DISPATCH block.
            AppendSB("DBUEx: 4.155.28 (1)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        ' Step 2 starts whatever happened in step 1, because the Catch above neither rethrows nor
        ' returns.
        Try
            AppendSB("Step 2 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'Additions - tbl_EMPLOYEE
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ADD COLUMN EMPLOYEE_RATE INT NOT NULL"
            ' INT in Jet SQL is a 32-bit whole-number type, so EMPLOYEE_RATE holds no fractional
            ' part.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_EMPLOYEE
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_EMPLOYEE ALTER COLUMN EMPLOYEE_RATE INT DEFAULT 0"
            ' Once this default is in place, an insert into tbl_EMPLOYEE that leaves EMPLOYEE_RATE
            ' out stores 0 instead of needing a value for the NOT NULL column.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' The header text is the only thing that tells step 2's failure apart from the others.
            ' The number in parentheses has to stay in step with the Step label written at the top
            ' of the Try.
            AppendSB("DBUEx: 4.155.28 (2)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        ' Step 3 touches only tbl_IMPOUNDS, and step 7 handles the template table separately, so
        ' one can succeed while the other raises.
        Try
            ' Step 3 adds six DATETIME columns and two odometer columns. Step 7 adds the same
            ' eight columns to tbl_TEMPLATE_IMPOUNDS, and step 9 adds them to tbl_TRANSPORTS.
            AppendSB("Step 3 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'tbl_IMPOUNDS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN CALL_TIME DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Worked example: if the ADD for PICKUP_TIME_REQUESTED raises, only CALL_TIME is added
            ' to tbl_IMPOUNDS on this run, without its default, and the other seven columns stay
            ' missing.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN PICKUP_TIME_REQUESTED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN PICKUP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN PICKUP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN DROP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN DROP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_IMPOUNDS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN CALL_TIME DATETIME DEFAULT #1/1/1901#"
            ' Jet reads a date literal between # marks in month/day/year order, whatever the
            ' regional settings. Here the day and month are the same number, so swapping them
            ' would give the same value.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN PICKUP_TIME_REQUESTED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN PICKUP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN PICKUP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN DROP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN DROP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' The odometer defaults are the number 0 to match their DOUBLE type, while the six
            ' time columns above all share one date default.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' This Catch has no filter, so an error in any of the sixteen statements of step 3 is
            ' reported under the same (3) label. The label alone does not show which statement
            ' raised.
            AppendSB("DBUEx: 4.155.28 (3)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        Try
            ' Step 4 creates tbl_REPORT_CODES. COUNTER makes REPORT_CODES_ID an autonumber key,
            ' and YESNO makes REPORT_CODES_INACTIVE a Boolean column. The defaults are set in the
            ' same Try, so they are applied only when CREATE TABLE succeeds.
            AppendSB("Step 4 of 10")
            ' Create New is logged before CREATE TABLE runs. If the table already exists, the log
            ' therefore shows Create New followed by the Table Already Exists header.
            AppendSB("Create New...")
            LocalLogGSB()
            'Tables
            DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_REPORT_CODES (REPORT_CODES_ID COUNTER PRIMARY KEY, REPORT_CODES_CODE TEXT(25) NOT NULL, REPORT_CODES_DESCRIPTION TEXT(50) NOT NULL, REPORT_CODES_TYPE INT NOT NULL, REPORT_CODES_INACTIVE YESNO NOT NULL)"
            ' On a database that already has tbl_REPORT_CODES, this CREATE raises and the Catch
            ' runs. None of the four defaults below is then applied by that run, even if an
            ' earlier run stopped partway through them.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_REPORT_CODES
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_CODE TEXT(25) DEFAULT "".""" 
            ' REPORT_CODES_CODE keeps the TEXT(25) size from the CREATE TABLE, half the length of
            ' the description column, so the size restated here has to stay 25.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_DESCRIPTION TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' REPORT_CODES_TYPE is a plain INT with default 0, and nothing in this method limits
            ' which numbers it may hold.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_TYPE INT DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' FALSE is the Jet Boolean literal for a YESNO column, so new report codes start out
            ' active unless a value is given.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_REPORT_CODES ALTER COLUMN REPORT_CODES_INACTIVE YESNO DEFAULT FALSE"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Unless the table already exists, this handler writes the exception message and
            ' stack, as the other steps do, so any other failure in step 4 can be told apart.
            AppendSB("DBUEx: 4.155.28 (4) Table Already Exists")
            ' In a single-line If, every statement after Then that is joined by colons belongs to
            ' the If, so the Message and Stack lines are either both skipped or both written.
            ' String.Contains is ordinal and case-sensitive: a message containing the lowercase
            ' phrase already exists writes only the header, but Already Exists in capitals would
            ' not match.
            If Not ex.Message.Contains("already exists") Then AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace)
            ' LocalLogGSB sits outside the If, so it is called whichever branch is taken.
            LocalLogGSB()
        End Try
        ' Step 5 touches a single column on tbl_ROI_TRUCK. A failure here leaves either no change,
        ' if the ADD raises, or the column without its default, if the ALTER raises.
        Try
            AppendSB("Step 5 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'Additions - tbl_ROI_TRUCK
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_ROI_TRUCK ADD COLUMN TOW_DATE DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_ROI_TRUCK
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_ROI_TRUCK ALTER COLUMN TOW_DATE DATETIME DEFAULT #1/1/1901#"
            ' TOW_DATE gets the same date default as the six time columns of step 3.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.155.28 (5)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        Try
            ' Step 6 adds the same seven columns, sizes and defaults to tbl_TEMPLATE_DISPATCH that
            ' step 1 adds to tbl_DISPATCH.
            AppendSB("Step 6 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'Additions - tbl_TEMPLATE_DISPATCH
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN ACCT_REFERENCE TEXT(50) NOT NULL"
            ' Worked example: if the ADD for ZONE_NUMBER raises, the template table ends up with
            ' ACCT_REFERENCE, DEPT_RECORD, REASON_CODE and PD_CODE, but with no odometer columns
            ' and no defaults. Meanwhile tbl_DISPATCH may already have all seven columns from step
            ' 1.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN DEPT_RECORD TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN REASON_CODE TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN PD_CODE TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN ZONE_NUMBER TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_TEMPLATE_DISPATCH
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ACCT_REFERENCE TEXT(50) DEFAULT "".""" 
            ' The text defaults in this step use the same one-character value as step 1, so both
            ' tables give the same value to a text field that an insert leaves out.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN DEPT_RECORD TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN REASON_CODE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN PD_CODE TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ZONE_NUMBER TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_DISPATCH ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' The (6) label refers to tbl_TEMPLATE_DISPATCH, not to tbl_DISPATCH, whose errors are
            ' logged as (1).
            AppendSB("DBUEx: 4.155.28 (6)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        Try
            ' Step 7 adds the same eight columns and defaults to tbl_TEMPLATE_IMPOUNDS that step 3
            ' adds to tbl_IMPOUNDS.
            AppendSB("Step 7 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'tbl_TEMPLATE_IMPOUNDS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN CALL_TIME DATETIME NOT NULL"
            ' These eight statements mirror step 3 one for one. Adding a column to one table's
            ' list without the other would leave the two tables with different layouts.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN PICKUP_TIME_REQUESTED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN PICKUP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN PICKUP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN DROP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN DROP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_TEMPLATE_IMPOUNDS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN CALL_TIME DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PICKUP_TIME_REQUESTED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PICKUP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN PICKUP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN DROP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN DROP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_IMPOUNDS ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' The (7) label is for tbl_TEMPLATE_IMPOUNDS. A failure here leaves tbl_IMPOUNDS as
            ' step 3 left it.
            AppendSB("DBUEx: 4.155.28 (7)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        Try
            ' Step 8 adds the same fourteen columns, sizes and defaults to tbl_TEMPLATE_TRANSPORTS
            ' that step 9 adds to tbl_TRANSPORTS. The six owner columns come first, then the time
            ' and odometer columns.
            AppendSB("Step 8 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'Additions - tbl_TEMPLATE_TRANSPORTS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_NAME TEXT(50) NOT NULL"
            ' The owner columns come first in this list, so if OWNER_NAME already exists the step
            ' stops at once. None of the time or odometer columns is then added on this run.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_ADDRESS TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_CITY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' OWNER_STATE is TEXT(10), OWNER_ZIP is TEXT(15) and OWNER_PHONE is TEXT(25), unlike
            ' the TEXT(50) columns around them. The ALTER COLUMN lines below repeat these sizes.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_STATE TEXT(10) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_ZIP TEXT(15) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN OWNER_PHONE TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' Worked example: this is the seventh of the fourteen ADD statements. A failure here
            ' leaves the six owner columns in place and all eight time and odometer columns
            ' missing, with no defaults set.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN CALL_TIME DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN PICKUP_TIME_REQUESTED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN PICKUP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN PICKUP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN DROP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN DROP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_TEMPLATE_TRANSPORTS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_NAME TEXT(50) DEFAULT "".""" 
            ' The fourteen defaults follow the ADD order, owner columns first. Each text default
            ' is the same single character whatever the column's size, so it fits even OWNER_STATE
            ' at TEXT(10).
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_ADDRESS TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_CITY TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_STATE TEXT(10) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_ZIP TEXT(15) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN OWNER_PHONE TEXT(25) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN CALL_TIME DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_TIME_REQUESTED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN PICKUP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN DROP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TEMPLATE_TRANSPORTS ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' A failure in step 8 does not stop step 9, so tbl_TRANSPORTS can gain its columns
            ' even when its template table did not.
            AppendSB("DBUEx: 4.155.28 (8)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        Try
            ' tbl_TRANSPORTS gets six owner contact columns plus the same six time columns and two
            ' odometer columns that step 3 adds to tbl_IMPOUNDS.
            AppendSB("Step 9 of 10")
            AppendSB("Create Additions...")
            LocalLogGSB()
            'Additions - tbl_TRANSPORTS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_NAME TEXT(50) NOT NULL"
            ' Step 9 repeats the fourteen ADD statements of step 8 with only the table name
            ' changed. A rerun after a complete first pass raises on this first ADD and skips the
            ' whole step.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_ADDRESS TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_CITY TEXT(50) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            ' OWNER_STATE, OWNER_ZIP and OWNER_PHONE take the same 10, 15 and 25 sizes as in the
            ' template table, and the ALTER COLUMN lines below restate them.
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_STATE TEXT(10) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_ZIP TEXT(15) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN OWNER_PHONE TEXT(25) NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN CALL_TIME DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN PICKUP_TIME_REQUESTED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN PICKUP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN PICKUP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN DROP_TIME_ESTIMATED DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN DROP_TIME_ACTUAL DATETIME NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN ODOMETER_END DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ADD COLUMN ODOMETER_START DOUBLE NOT NULL"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            'Attributes
            AppendSB("Create Attributes...")
            LocalLogGSB()
            'tbl_TRANSPORTS
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_NAME TEXT(50) DEFAULT "".""" 
            ' These fourteen defaults match step 8 column for column. The six owner columns get
            ' the single-character text default, the six time columns get the date literal, and
            ' the two odometer columns get 0.
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_ADDRESS TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_CITY TEXT(50) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_STATE TEXT(10) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_ZIP TEXT(15) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN OWNER_PHONE TEXT(25) DEFAULT "".""" 
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN CALL_TIME DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN PICKUP_TIME_REQUESTED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN PICKUP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN PICKUP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN DROP_TIME_ESTIMATED DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN DROP_TIME_ACTUAL DATETIME DEFAULT #1/1/1901#"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN ODOMETER_END DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_TRANSPORTS ALTER COLUMN ODOMETER_START DOUBLE DEFAULT 0"
            DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            AppendSB("DBUEx: 4.155.28 (9)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        ' The UPDATE writes fixed numbers rather than an increment. Running this method again
        ' writes the same 156 and 29 and leaves the stored version unchanged.
        Try
            AppendSB("Step 10 of 10")
            ' Version 4.156.29 is stored as VERSION_DB = 156 and VERSION_BUILD = 29 in the row
            ' with VERSION_ID 1; the leading 4 is not written here. This uses UpdateCommand, and
            ' its CommandText is replaced as well. If no row has VERSION_ID 1, the UPDATE changes
            ' nothing and raises no error, so the success message is still logged.
            DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 29, VERSION_DB = 156 WHERE (VERSION_ID = 1)"
            DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()
            ' The success line and its LocalLogGSB run only when ExecuteNonQuery returns without
            ' raising. An error jumps to the Catch, and the Updated line is never added.
            AppendSB("Database Updated to 4.156.29") : LocalLogGSB()
        Catch ex As Exception
            ' Errors from the version UPDATE are labelled (Set DB Version) rather than with a step
            ' number, even though the progress text logged just before reads Step 10 of 10.
            AppendSB("DBUEx: 4.155.28 (Set DB Version)") : AppendSB("Message: " & ex.Message) : AppendSB("Stack: " & ex.StackTrace) : LocalLogGSB()
        End Try
        '------------------------------------------
        MyUpdateProgressBar("Update_4_156_29")
        ' Each upgrade calls the next one directly, so this call runs every later upgrade inside
        ' this one. Failures in the steps above do not stop it. MyUpdateProgressBar is given the
        ' name of the next routine before that routine starts.
        Update_4_156_29()
    End Sub
#End Region

End Class
