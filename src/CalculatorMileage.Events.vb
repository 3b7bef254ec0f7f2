Partial Public Class CalculatorMileage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the caller's addresses, distances and rates (the gvGPS globals), the office address
    ''' and the customer and property lists.
    ''' </summary>
    Private Sub CalculatorMileage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag is raised for the whole load and lowered at the end of the method, outside the
        ' Try, so it is cleared whether or not filling the lists below fails.
        TowAdminGlobal.SubFormLoading = True
        TOWtxtPickupAddress.Text = gvGPSStartStreet
        TOWtxtPickupCity.Text = gvGPSStartCity
        TOWtxtPickupZip.Text = gvGPSStartZip
        TOWtxtDropAddress.Text = gvGPSEndStreet
        TOWtxtDropCity.Text = gvGPSEndCity
        TOWtxtDropZip.Text = gvGPSEndZip
        ' Through NumberText a missing or non-numeric global shows as 0. For example, Nothing or
        ' "abc" displays "0", while "12.5" displays as it is.
        txtPickupDist.Text = NumberText(gvGPSDistUnloaded)
        txtDropDist.Text = NumberText(gvGPSDistLoaded)
        txtTotalDist.Text = NumberText(gvGPSDistTotal)
        txtPickupRate.Text = NumberText(gvGPSRateUnloaded)
        txtDropRate.Text = NumberText(gvGPSRateLoaded)
        txtFlatRate.Text = NumberText(gvGPSRateFlat)
        Try
            ' The connection string is set before anything is filled, so every fill below reads
            ' from the database and archive choice held in the global settings.
            OleDbConnection1.ConnectionString = SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
            Load_tbl_BILLING()
            Load_tbl_PROPERTY()
            DA_tbl_COMPANY_INFO.SelectCommand.CommandText = "SELECT " & TowAdminGlobal.FieldList_tbl_COMPANY_INFO & " FROM tbl_COMPANY_INFO"
            ' Clearing first keeps a repeat fill from adding company rows to those already in the
            ' data set.
            DS_tbl_COMPANY_INFO1.Clear()
            DA_tbl_COMPANY_INFO.Fill(DS_tbl_COMPANY_INFO1)
            BindLists(Me)
            ' FindStringExact returns -1 when no item matches, so the company box is left
            ' unselected in that case instead of throwing.
            If cboCompany.FindStringExact(TowAdminCo.CompanyName1) > -1 Then cboCompany.SelectedIndex = cboCompany.FindStringExact(TowAdminCo.CompanyName1)
        Catch ex As Exception
            ' A failure anywhere in connecting, filling or binding is logged with the form name,
            ' message and stack. The form still opens, showing whatever was filled before the
            ' failure.
            TowAdminGlobal.AppendSB(Me.Name.ToString & ": Load")
            TowAdminGlobal.AppendSB("Message: " & ex.Message)
            TowAdminGlobal.AppendSB("Stack: " & ex.StackTrace)
            TowAdminGlobal.LogGSB()
        End Try
        TowAdminGlobal.SubFormLoading = False
    End Sub

    ''' <summary>
    ''' A numeric string comes back unchanged, not reformatted, so "007" stays "007". Nothing, an
    ''' empty string or any text IsNumeric rejects becomes "0".
    ''' </summary>
    Private Function NumberText(ByVal parValue As String) As String
        If parValue Is Nothing OrElse Not IsNumeric(parValue) Then Return "0"
        Return parValue
    End Function

    ''' <summary>
    ''' Totals the distances chosen (unloaded, loaded or both) into Total Distance and shows the
    ''' mileage charge at the rates on the form.
    ''' </summary>
    Private Sub CalculateMileage(ByVal parUnloaded As Boolean, ByVal parLoaded As Boolean)
        ' Val reads only the leading number of each box, so "12abc" counts as 12 and an empty box
        ' counts as 0. With pickup 10 at rate 2, drop 20 at rate 3 and flat 1, Calculate All gives
        ' 30 miles and 10*2 + 20*3 + 30*1 = 110. Loaded only gives 20 miles and 60 + 20 = 80.
        Dim dDist As Double = 0
        Dim dCharge As Double = 0
        If parUnloaded Then
            dDist += Val(txtPickupDist.Text)
            dCharge += Val(txtPickupDist.Text) * Val(txtPickupRate.Text)
        End If
        If parLoaded Then
            dDist += Val(txtDropDist.Text)
            dCharge += Val(txtDropDist.Text) * Val(txtDropRate.Text)
        End If
        ' The flat rate is charged per mile of whichever distances were chosen, not once per trip,
        ' so it grows with dDist.
        dCharge += dDist * Val(txtFlatRate.Text)
        ' The Total Distance box is overwritten with the chosen sum, so after a loaded-only
        ' calculation it holds the drop distance alone, and Apply would hand that figure back.
        txtTotalDist.Text = dDist.ToString
        TowAdminGlobal.AppendSB("Mileage Calculator: " & dDist.ToString & " miles, " & FormatCurrency(dCharge))
        ' ProcessingPause stays set only while the modal message box is open, and is cleared once
        ' the user closes it.
        TowAdminGlobal.ProcessingPause = True
        MsgBox("Total Distance: " & dDist.ToString & vbCrLf & "Mileage Charge: " & FormatCurrency(dCharge), MsgBoxStyle.OkOnly, Me.Text)
        TowAdminGlobal.ProcessingPause = False
    End Sub

    Private Sub btnCalculateAll_Click(sender As Object, e As EventArgs) Handles btnCalculateAll.Click
        CalculateMileage(True, True)
    End Sub

    Private Sub btnCalculateLoaded_Click(sender As Object, e As EventArgs) Handles btnCalculateLoaded.Click
        CalculateMileage(False, True)
    End Sub

    Private Sub btnCalculateUnloaded_Click(sender As Object, e As EventArgs) Handles btnCalculateUnloaded.Click
        CalculateMileage(True, False)
    End Sub

    ''' <summary>
    ''' Hands the distances and rates back to the caller: gvGPSStartStreet = "SAVE" tells it to
    ''' copy them.
    ''' </summary>
    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' Every value passes through NumberText, so the caller receives numeric strings, or "0"
        ' for a box left empty or holding non-numeric text.
        gvGPSDistUnloaded = NumberText(txtPickupDist.Text)
        gvGPSDistLoaded = NumberText(txtDropDist.Text)
        gvGPSDistTotal = NumberText(txtTotalDist.Text)
        gvGPSRateUnloaded = NumberText(txtPickupRate.Text)
        gvGPSRateLoaded = NumberText(txtDropRate.Text)
        gvGPSRateFlat = NumberText(txtFlatRate.Text)
        ' The start-street global doubles as the result flag, so after Apply the street shown at
        ' load is no longer held in it.
        gvGPSStartStreet = "SAVE"
        Me.Close()
    End Sub

    Private Sub btnDiscard_Click(sender As Object, e As EventArgs) Handles btnDiscard.Click
        ' Clearing the flag keeps a "SAVE" left from an earlier Apply from making the caller copy
        ' values it should discard.
        gvGPSStartStreet = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Type-ahead for the account and property boxes: finds the first item that begins with the
    ''' typed text. Index -2 when none does; parMarker is the typed text (a full match when the
    ''' item equals it); parSelect is where the untyped tail begins.
    ''' </summary>
    Private Sub ComboTypeAhead(ByVal parCombo As ComboBox, ByRef parIndex As Integer, ByRef parText As String, ByRef parSelect As Integer, ByRef parMarker As String)
        ' FindString does a case-insensitive prefix search. For example, typing "smi" against
        ' "Smith Co" at index 0 gives parIndex 0, parText "Smith Co" and parSelect 3. When the box
        ' is empty or nothing matches, only parMarker and parIndex are set, and parText and
        ' parSelect keep their incoming values.
        parMarker = parCombo.Text
        parIndex = parCombo.FindString(parMarker)
        If parMarker = "" Or parIndex < 0 Then
            parIndex = -2
            Exit Sub
        End If
        parText = parCombo.GetItemText(parCombo.Items(parIndex))
        parSelect = parMarker.Length
        ' The compare ignores case, so typing "smith co" in full turns parMarker into the item's
        ' own spelling, "Smith Co", marking a complete match.
        If String.Compare(parText, parMarker, True) = 0 Then parMarker = parText
    End Sub

    ''' <summary>
    ''' Each of the four wrappers passes its own combo box to the shared ComboTypeAhead and returns
    ''' the same four results.
    ''' </summary>
    Private Sub cboCAMPickup(ByRef parIndex As Integer, ByRef parText As String, ByRef parSelect As Integer, ByRef parMarker As String)
        ComboTypeAhead(TOWcboCAMPickup, parIndex, parText, parSelect, parMarker)
    End Sub

    Private Sub cboCAMDrop(ByRef parIndex As Integer, ByRef parText As String, ByRef parSelect As Integer, ByRef parMarker As String)
        ComboTypeAhead(TOWcboCAMDrop, parIndex, parText, parSelect, parMarker)
    End Sub

    Private Sub cboPAMPickup(ByRef parIndex As Integer, ByRef parText As String, ByRef parSelect As Integer, ByRef parMarker As String)
        ComboTypeAhead(TOWcboPAMPickup, parIndex, parText, parSelect, parMarker)
    End Sub

    Private Sub cboPAMDrop(ByRef parIndex As Integer, ByRef parText As String, ByRef parSelect As Integer, ByRef parMarker As String)
        ComboTypeAhead(TOWcboPAMDrop, parIndex, parText, parSelect, parMarker)
    End Sub

End Class
