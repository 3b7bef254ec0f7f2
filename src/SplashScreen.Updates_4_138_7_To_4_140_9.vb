' Upgrades a database's schema one version at a time, from 4.138.7 through to 4.141.10, and then
' hands off to Update_4_141_12. Each Update method runs its schema changes as ExecuteNonQuery
' calls on the DA_tbl_VERSIONS adapter's commands, overwriting CommandText before each call, and
' then writes the new version numbers into the tbl_VERSIONS row. The methods form a chain: each
' ends by calling MyUpdateProgressBar with the next method's name and then calling that method, so
' calling Update_4_138_7 runs the whole sequence in order. Each step sits in its own Try, so a
' failure is appended to the log buffer through TowAdminGlobal.AppendSB, flushed by LocalLogGSB,
' and the chain still moves on.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports Telerik.WinControls
Imports Telerik.Windows.Documents.Fixed.Model.Resources
Imports Telerik.WinControls.UI

Partial Public Class SplashScreen
    Inherits System.Windows.Forms.Form

#Region "Db Upgrade Concurrency and Flow"

    ''' <summary>
    ''' Adds tbl_LINKED_FILES and moves the stored version from 4.140.9 to 4.141.10; the version
    ''' update in step 2 runs whether or not step 1 threw.
    ''' </summary>
    Private Sub Update_4_140_9()
        TowAdminGlobal.AppendSB("Updating Database: 4.140.9 to 4.141.10")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 2")
            TowAdminGlobal.AppendSB("Create New...")
            LocalLogGSB()

            ' The catch below logs the same "already exists" text for any failure in this block,
            ' with the exception message unless the table already exists. That includes a default
            ' failing after the CREATE succeeded.
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_LINKED_FILES (LINKED_FILE_ID COUNTER PRIMARY KEY, LINKED_FILE_INVOICE_NUMBER TEXT(50) NOT NULL, LINKED_FILE_NAME TEXT(255) NOT NULL, LINKED_FILE_LOCATION TEXT(255) NOT NULL, LINKED_FILE_TYPE TEXT(20) NOT NULL)"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()


            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()

            ' The columns are created NOT NULL with no default, so these ALTERs give each one "."
            ' as its default; they are reached only if the CREATE above succeeded, because a
            ' failed CREATE jumps straight to the catch and skips them.
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_INVOICE_NUMBER TEXT(50) DEFAULT "".""" 
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_NAME TEXT(255) DEFAULT "".""" 
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_LOCATION TEXT(255) DEFAULT "".""" 
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_LINKED_FILES ALTER COLUMN LINKED_FILE_TYPE TEXT(20) DEFAULT "".""" 
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.140.9 (1) Table Already Exists")
            ' Both the message line and the stack line are under the If, because colon-joined
            ' statements in a single-line If all belong to its Then part.
            If Not ex.Message.Contains("already exists") Then TowAdminGlobal.AppendSB("Message: " & ex.Message) : TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 2")

            ' Only the DB and build numbers change; VERSION_MAJOR keeps its value, so the row
            ' reads 4, 141, 10, matching the "4.141.10" logged below.
            Me.DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 10, VERSION_DB = 141 WHERE (VERSION_ID = 1)"
            Me.DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()

            TowAdminGlobal.AppendSB("Database Updated to 4.141.10")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.140.9 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Runs after both Trys, so the next upgrade always starts, even when this one logged
        ' errors.
        MyUpdateProgressBar("Update_4_141_12")
        Update_4_141_12()
    End Sub

    ''' <summary>
    ''' Adds SALVAGE_VALUE to tbl_IMPOUNDS and INACTIVE to tbl_COURT, then sets the stored version
    ''' to 4.140.9.
    ''' </summary>
    Private Sub Update_4_139_8()
        TowAdminGlobal.AppendSB("Updating Database: 4.139.8 to 4.140.9")
        LocalLogGSB()

        Try
            TowAdminGlobal.AppendSB("Step 1 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ADD COLUMN SALVAGE_VALUE CURRENCY NOT NULL"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            ' Reached only if the ADD succeeded; if SALVAGE_VALUE already exists, the ADD throws
            ' and this default is not applied again.
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_IMPOUNDS ALTER COLUMN SALVAGE_VALUE CURRENCY DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.139.8 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' Update_4_138_7 runs this same ADD earlier in the chain, so when that one succeeded,
            ' this ADD throws because the column exists, the default below is skipped and the
            ' catch logs the "Already Present" text.
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COURT ADD COLUMN INACTIVE YESNO NOT NULL"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COURT ALTER COLUMN INACTIVE YESNO DEFAULT FALSE"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.139.8 (CRT Additions Already Present)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 3 of 3")

            ' Sets DB 140 and build 9 on the same row; with major 4 that gives the 4.140.9 logged
            ' below.
            Me.DA_tbl_VERSIONS.UpdateCommand.CommandText = "UPDATE tbl_VERSIONS SET VERSION_BUILD = 9, VERSION_DB = 140 WHERE (VERSION_ID = 1)"
            Me.DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()

            TowAdminGlobal.AppendSB("Database Updated to 4.140.9")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.139.8 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        MyUpdateProgressBar("Update_4_140_9")
        Update_4_140_9()
    End Sub

    ''' <summary>
    ''' First link of the chain shown here: adds four tbl_COMPANY_INFO columns and
    ''' tbl_COURT.INACTIVE, then creates tbl_VERSIONS and stores its first row as 4.139.8.
    ''' </summary>
    Private Sub Update_4_138_7()
        TowAdminGlobal.AppendSB("Updating Database: 4.138.7 to 4.139.8")
        LocalLogGSB()

        ' Each added column has its own Try, so a column that already exists does not stop the
        ' later columns or the defaults in this block.
        Try
            TowAdminGlobal.AppendSB("Step 1 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            ' These inner catches log only the message, without the stack, and use the same "(1)"
            ' label as the outer catch, so the log text alone does not say which column failed.
            Try
                Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN COMPANY_STATE TEXT(2) NOT NULL"
                Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch exAdd As Exception
                TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (1)")
                TowAdminGlobal.AppendSB("Message: " & exAdd.Message)
                LocalLogGSB()
            End Try
            Try
                Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN COMPANY_COUNTY TEXT(50) NOT NULL"
                Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch exAdd As Exception
                TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (1)")
                TowAdminGlobal.AppendSB("Message: " & exAdd.Message)
                LocalLogGSB()
            End Try
            Try
                Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN FINANCE_CHARGE NUMBER NOT NULL"
                Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch exAdd As Exception
                TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (1)")
                TowAdminGlobal.AppendSB("Message: " & exAdd.Message)
                LocalLogGSB()
            End Try
            Try
                Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ADD COLUMN LATE_FEE NUMBER NOT NULL"
                Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Catch exAdd As Exception
                TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (1)")
                TowAdminGlobal.AppendSB("Message: " & exAdd.Message)
                LocalLogGSB()
            End Try
            ' The defaults share the outer Try, so the first ALTER that throws skips the rest; for
            ' example, if COMPANY_STATE could not be added, its ALTER fails and COMPANY_COUNTY,
            ' FINANCE_CHARGE and LATE_FEE get no default either.
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN COMPANY_STATE TEXT(2) DEFAULT ""CA"""
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN COMPANY_COUNTY TEXT(50) DEFAULT "".""" 
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN FINANCE_CHARGE NUMBER DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COMPANY_INFO ALTER COLUMN LATE_FEE NUMBER DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (1)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 2 of 3")
            TowAdminGlobal.AppendSB("Create Additions...")
            LocalLogGSB()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COURT ADD COLUMN INACTIVE YESNO NOT NULL"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            TowAdminGlobal.AppendSB("Create Attributes...")
            LocalLogGSB()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_COURT ALTER COLUMN INACTIVE YESNO DEFAULT FALSE"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (2)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        Try
            TowAdminGlobal.AppendSB("Step 3 of 3")

            ' If tbl_VERSIONS already exists, this CREATE throws and the whole block goes to the
            ' catch, so no second version row is inserted and the existing row is left for the
            ' later UPDATEs to overwrite.
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "CREATE TABLE tbl_VERSIONS (VERSION_ID COUNTER PRIMARY KEY, VERSION_MAJOR INT NOT NULL, VERSION_DB INT NOT NULL, VERSION_BUILD INT NOT NULL, VERSION_4_162_35 DATETIME NOT NULL)"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_MAJOR INT DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_DB INT DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_BUILD INT DEFAULT 0"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()
            Me.DA_tbl_VERSIONS.SelectCommand.CommandText = "ALTER TABLE tbl_VERSIONS ALTER COLUMN VERSION_4_162_35 DATETIME DEFAULT #1/1/1901#"
            Me.DA_tbl_VERSIONS.SelectCommand.ExecuteNonQuery()

            ' As the first row of a newly created COUNTER column this row gets VERSION_ID 1, which
            ' is the ID the later upgrades update. The timestamp is written month first with
            ' InvariantCulture so the # date literal is built the same way whatever the machine's
            ' regional settings, since Jet reads such literals month first.
            Me.DA_tbl_VERSIONS.UpdateCommand.CommandText = "INSERT INTO tbl_VERSIONS (VERSION_MAJOR, VERSION_DB, VERSION_BUILD, VERSION_4_162_35) VALUES (4, 139, 8, #" & Now().ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)"
            Me.DA_tbl_VERSIONS.UpdateCommand.ExecuteNonQuery()

            TowAdminGlobal.AppendSB("Database Updated to 4.139.8")
            LocalLogGSB()
        Catch ex As Exception
            TowAdminGlobal.AppendSB("DBUEx: 4.138.7 (Set DB Version)")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            LocalLogGSB()
        End Try

        ' Continues to Update_4_139_8 regardless of which steps above failed, so a database that
        ' already had tbl_VERSIONS still gets its later upgrades.
        MyUpdateProgressBar("Update_4_139_8")
        Update_4_139_8()
    End Sub

#End Region

End Class
