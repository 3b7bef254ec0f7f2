' Estimates a towing and storage bill. On load, the form copies the shared Calculator* values into
' its inputs, using the tow end time as the storage start. On Calculate, it combines labour,
' storage, distance and misc charges with tax, and passes them through AmountOfLien and then
' BalanceDue to display the amount owed. Closing the form zeroes most inputs and leaves
' SubFormLoading set to True.
Public Partial Class CalculatorStorage

    Private Sub CalculatorStorage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' SubFormLoading stays True while every input is filled and is cleared only after the last
        ' assignment.
        SubFormLoading = True
        Me.txtBaseRate.Text = CalculatorBaseRate
        Me.txtHoursWorked.Text = CalculatorHoursWorked
        Me.txtMiscCharges.Text = CalculatorMiscRate
        Me.txtStorageRate.Text = CalculatorStorageRate
        Me.txtTaxRate.Text = CalculatorTaxRate
        Me.dtpStartTime.Value = CalculatorEndTow
        ' The end time defaults to the current moment, so storage runs from the tow end up to now.
        Me.dtpEndTime.Value = Now
        Me.txtRemoveStorage.Text = CalculatorRemoveStorage
        Me.txtPayments.Text = CalculatorPayments
        Me.txtPickupRate.Text = CalculatorPickupRate
        Me.txtPickupDist.Text = CalculatorPickupDist
        Me.txtDropRate.Text = CalculatorDropRate
        Me.txtDropDist.Text = CalculatorDropDist
        Me.lblResults.Text = FormatCurrency(0)
        SubFormLoading = False
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Blank fields become 0 first because CDbl throws on an empty string; text that is not a
        ' number is reported with a message below.
        If txtBaseRate.Text = "" Then txtBaseRate.Text = 0
        If txtHoursWorked.Text = "" Then txtHoursWorked.Text = 0
        If txtMiscCharges.Text = "" Then txtMiscCharges.Text = 0
        If txtStorageRate.Text = "" Then txtStorageRate.Text = 0
        If txtTaxRate.Text = "" Then txtTaxRate.Text = 0
        If txtRemoveStorage.Text = "" Then txtRemoveStorage.Text = 0
        If txtPayments.Text = "" Then txtPayments.Text = 0
        If txtPickupRate.Text = "" Then txtPickupRate.Text = 0
        If txtDropRate.Text = "" Then txtDropRate.Text = 0
        If txtPickupDist.Text = "" Then txtPickupDist.Text = 0
        If txtDropDist.Text = "" Then txtDropDist.Text = 0



        Try
        ' Labour is rate times hours, for example 50 × 2 = 100.
        Dim lBaseCharge As Double = CDbl(txtBaseRate.Text) * CDbl(txtHoursWorked.Text)
        ' The storage rate is multiplied by whatever CalculatorStorageTime returns for the two
        ' picker texts and the remove-storage field.
        Dim lStorage As Double = CDbl(txtStorageRate.Text) * CalculatorStorageTime(dtpEndTime.Text, dtpStartTime.Text, txtRemoveStorage.Text)
        ' The tax rate is a percentage, for example 8 → 0.08. With storage 30, base 100, misc 10
        ' and pickup 5 × 4 = 20, the taxed subtotal is 160 and the tax is 12.80.
        Dim lTaxCharges As Double = (txtTaxRate.Text / 100) * (lStorage + lBaseCharge + txtMiscCharges.Text + ((CDbl(txtPickupDist.Text) * CDbl(txtPickupRate.Text)) + (CDbl(txtDropDist.Text) * CDbl(txtDropRate.Text))))
        ' The pickup-plus-drop distance charge is recomputed here with the same expression as in
        ' the tax line, so both must change together.
        lblResults.Text = FormatCurrency(BalanceDue(AmountOfLien(txtMiscCharges.Text, lTaxCharges, lBaseCharge, lStorage, ((CDbl(txtPickupDist.Text) * CDbl(txtPickupRate.Text)) + (CDbl(txtDropDist.Text) * CDbl(txtDropRate.Text))), CDbl(txtStorageRate.Text)), txtPayments.Text, 0))
        Catch ex As InvalidCastException
            MessageBox.Show("Please enter numbers only in the rate, hours, distance, charge and payment fields.")
        End Try
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub CalculatorStorage_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.txtBaseRate.Text = 0
        Me.txtHoursWorked.Text = 0
        Me.txtMiscCharges.Text = 0
        Me.txtStorageRate.Text = 0
        Me.txtTaxRate.Text = 0
        Me.dtpStartTime.Value = Now
        Me.dtpEndTime.Value = Now
        Me.txtRemoveStorage.Text = 0
        Me.txtPayments.Text = 0
        Me.lblResults.Text = FormatCurrency(0)
        ' Leaving this True means the flag reads as loading until the next Load clears it.
        SubFormLoading = True

    End Sub
End Class
