' Checks a typed VIN locally and, if it passes, asks an external decoding service for it, then
' shows make, model, year, body and a validation verdict in labels. Also holds routines that move
' rows of the tbl_VIN table between the database and the form's DS_VIN1 dataset through one OLE DB
' connection and adapter. FillDataSet and UpdateDataSource open and close that connection around
' each call. LoadDataSet and UpdateDataSet build on them to replace or save the bound data. Errors
' in the data routines are written to the shared log buffer and then rethrown.
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Text

Public Partial Class VINDecoder
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub VINDecoder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SubFormLoading = True
        ' The connection string is built here from shared settings, including the archive flag, so
        ' it must run before any data routine opens the connection.
        OleDbConnection1.ConnectionString = SetConnectionString(SQL_DatabaseType, SQL_ServerName, SQL_ComputerName, gvUseArchive)
        SubFormLoading = False
    End Sub
    Private Sub DeleteRow()
        Dim intCount As Integer

        intCount = Me.BindingContext(DS_VIN1, "tbl_VIN").Count
        ' RemoveAt deletes the row at the current binding position; the count check skips it when
        ' the list is empty.
        If (intCount > 0) Then

            Me.BindingContext(DS_VIN1, "tbl_VIN").RemoveAt(Me.BindingContext(DS_VIN1, "tbl_VIN").Position)
        End If


    End Sub
    Private Sub btnDecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecode.Click
        Dim strMake As String = ""
        Dim strModel As String = ""
        Dim strYear As String = ""
        Dim strBody As String = ""
        Dim strValid As String = ""
        Dim intChar As Integer
        Dim VIN_Ok As Boolean = True
        Dim bolUnknown As Boolean = False
        intChar = 0
        Dim sbFuel As New StringBuilder()
        Dim sbVIN As New StringBuilder()
        sbVIN.Insert(0, txtVIN.Text)

        ' The length is turned to text and compared back as a number, so 16 characters gives "too
        ' short", 18 gives "too long" and exactly 17 passes both checks.
        If sbVIN.Length.ToString() < 17 Then
            MsgBox("VIN decoder will only decode Post-1980 Vehicle Identification Numbers. This VIN has less than 17 digits.",, "VIN Too Short")
            VIN_Ok = False
        End If
        If sbVIN.Length.ToString > 17 Then
            MsgBox("VIN decoder will only decode Post-1980 Vehicle Identification Numbers. This VIN has more than 17 digits.",, "VIN Too Long")
            VIN_Ok = False

        End If
        If VIN_Ok Then
            ' All 17 characters are scanned without stopping early, so a single I, O or Q in
            ' either case leaves VIN_Ok false.
            While (intChar < 17)
                Select Case (sbVIN(intChar))
                    Case "I"c, "i"c
                        VIN_Ok = False
                    Case "O"c, "o"c
                        VIN_Ok = False
                    Case "Q"c, "q"c
                        VIN_Ok = False
                End Select
                intChar += 1
            End While
            If VIN_Ok Then
                Dim vin As New TowAdminGlobal_NoObfuscate.AzureServices
                ' The labels below are filled from the five variables handed to DecodeVin.
                vin.DecodeVin(txtVIN.Text, strMake, strModel, strYear, strBody, strValid)
                lblMakeInfo.Text = strMake
                lblModelInfo.Text = strModel
                lblYearInfo.Text = strYear
                lblBodyInfo.Text = strBody
                ' Each of make, model and year is shown in dark gray when the service returns
                ' "UNKNOWN", and in black otherwise.
                If strMake = "UNKNOWN" Then
                    lblMakeInfo.ForeColor = System.Drawing.Color.DarkGray
                    bolUnknown = True
                Else
                    lblMakeInfo.ForeColor = System.Drawing.Color.Black
                End If
                If strModel = "UNKNOWN" Then
                    lblModelInfo.ForeColor = System.Drawing.Color.DarkGray
                    bolUnknown = True
                Else
                    lblModelInfo.ForeColor = System.Drawing.Color.Black
                End If
                If strYear = "UNKNOWN" Then
                    lblYearInfo.ForeColor = System.Drawing.Color.DarkGray
                    bolUnknown = True
                Else
                    lblYearInfo.ForeColor = System.Drawing.Color.Black
                End If
                ' Unlike the other fields, an unknown body type hides its label instead of greying
                ' it.
                If strBody = "UNKNOWN" Then
                    lblBodyInfo.Visible = False
                Else
                    lblBodyInfo.Visible = True
                    lblBodyInfo.ForeColor = System.Drawing.Color.Black
                End If

                ' The verdict has three outcomes: "TRUE", "FALSE", and any other value, including
                ' an empty string, meaning validation could not be done.
                If strValid = "TRUE" Then
                    lblValidVIN.Text = "VIN Passed Validation"
                    lblValidVIN.ForeColor = System.Drawing.Color.DarkGreen
                ElseIf strValid = "FALSE" Then
                    lblValidVIN.Text = "VIN did NOT Pass Validation"
                    lblValidVIN.ForeColor = System.Drawing.Color.Maroon
                Else
                    lblValidVIN.Text = "VIN Validation Could not be Performed!"
                    lblValidVIN.ForeColor = System.Drawing.Color.Red
                End If
            Else
                ' ProcessingPause is raised only while the message box is open.
                ProcessingPause = True
                MsgBox("Invalid Character Detected! VIN Cannot Contain the Letters 'I', 'O' or 'Q'.",, "Invalid VIN")
                ProcessingPause = False
                lblValidVIN.Text = "Invalid VIN! It Cannot Contain:  I  O  Q"
                lblValidVIN.ForeColor = System.Drawing.Color.Red
            End If
        End If

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the texts are reset; label colors and the body label's visibility keep their last
        ' state.
        txtVIN.Text = ""
        lblMakeInfo.Text = ""
        lblModelInfo.Text = ""
        lblYearInfo.Text = ""
        lblValidVIN.Text = ""
        lblBodyInfo.Text = ""
    End Sub
#Region "Database Manipulation(s)"

    Public Sub UpdateDataSet()
        ' This routine updates the existing database using the new data set data.
        Dim ChangedRows As New DS_VIN
        ' Committing the pending edit in the bound controls first lets GetChanges see it.
        Me.BindingContext(DS_VIN1, "tbl_VIN").EndCurrentEdit()
        ChangedRows = DS_VIN1.GetChanges

        ' GetChanges returns Nothing when no rows are pending, so the database is not touched.
        If Not ChangedRows Is Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                ' The saved rows are merged back and AcceptChanges marks every row unchanged, so a
                ' second call finds nothing to send.
                DS_VIN1.Merge(ChangedRows)
                DS_VIN1.AcceptChanges()
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": UpdateDatset")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                Throw ex
            End Try

        End If
    End Sub
    Public Sub LoadDataSet()
        ' This routine loads a new data set based on changes (inserts, updates, deletes) in the original data.
        Dim ds As New DS_VIN
        Try
            ' Filling a separate dataset first means a failed read leaves DS_VIN1 as it was.
            FillDataSet(ds)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (1)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

        Try
            ' Clearing before the merge drops rows that no longer exist in the database.
            DS_VIN1.Clear()
            DS_VIN1.Merge(ds)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": LoadDataset (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        End Try

    End Sub
    Public Sub UpdateDataSource(ByVal ChangedRows As DS_VIN)
        ' This routine updates the existing database based on the passed DS_VIN datatype.
        Try
            If Not ChangedRows Is Nothing Then
                Me.OleDbConnection1.Open()
                ' The adapter's update commands apply each inserted, changed or deleted row in the
                ' passed set.
                Me.OleDbDataAdapter1.Update(ChangedRows)

            End If
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": UpdateDatasource")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            ' The connection is closed in Finally, so it is closed on both success and error.
            Me.OleDbConnection1.Close()
        End Try
    End Sub
    Public Sub FillDataSet(ByVal dataSet As DS_VIN)
        ' This routine loads a new data set based on the existing data.
        dataSet.EnforceConstraints = False
        Try
            Me.OleDbConnection1.Open()
            Me.OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            AppendSB(Me.Name.ToString & ": FillDataset")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            Me.OleDbConnection1.Close()
        End Try
    End Sub

#End Region

    Private Sub VINDecoder_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' SubFormLoading is set again when the form closes, matching the way the load handler sets
        ' it.
        SubFormLoading = True
    End Sub
End Class
