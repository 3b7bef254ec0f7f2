' Builds the printable tow-billing figures for one row of qry_TRANSPORT_PRINT_DATA in
' DS_TRN_Print_Data3, returning them through ByRef parameters to the caller. Each vehicle and
' owner text column falls back to "N/A" when its ToString is empty, each numeric column falls back
' to 0, and each missing date falls back to 1/1/1901. The charge, tax, payment, collection,
' distance and rate values read here feed HoursWorked, AmountOfLien, StorageDue and BalanceDue.
' The result is a currency-formatted balance in parMoney.
Imports System.Data.SqlClient
Imports Telerik.WinControls.UI
Imports System.ComponentModel
Imports System.Drawing
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Telerik.Windows.Documents.Fixed.FormatProviders.Pdf
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents
Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' parRowCount selects the row to read, and every assigned ByRef parameter is overwritten
    ''' regardless of what the caller passed in. parStorageLot and parHold always come back as
    ''' "N/A", parInventoryText always comes back as "0 Days", and parInvStatus always comes back as
    ''' "COMPLETE", because none of them depend on the row.
    ''' </summary>
    Private Sub FillStandardTowData(ByVal parRowCount As Integer, ByRef parInvoiceNumber As String, ByRef parImpoundEnd As Date, ByRef parLicense As String, ByRef parVIN As String, ByRef parMake As String, ByRef parModel As String, ByRef parColor As String, ByRef parRO As String, ByRef parROStreet As String, ByRef parROCity As String, ByRef parROState As String, ByRef parROZIP As String, ByRef parMoney As Double, ByRef parLienStatus As String, ByRef parInventoryText As String, ByRef parStorageLot As String, ByRef parHold As String, ByRef parEffectiveReleaseDate As Date, ByRef parYear As String, ByRef parVehicleLicYear As String, ByRef parInvStatus As String, ByRef parCollections As Double)
        Dim intMyRow As Integer = Me.BindingContext(DS_TRN_Print_Data3, "qry_TRANSPORT_PRINT_DATA").Position

        '''INFO NEEDED FOR INVOICE NUMBER///////////////
        parInvoiceNumber = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).INVOICE_NUMBER.ToString
        '''INFO NEEDED FOR INVOICE NUMBER///////////////

        Dim dblNumberOfDays As Double
        Dim dblDailyStorageFee As Double
        Dim dblTotalChargeImpound As Double
        Dim dblTaxImpound As Double
        Dim dblPayments As Double
        ' Stays 0 through the whole method, so the storage-fee-times-labor-hours term passed to
        ' AmountOfLien and its added tax both evaluate to 0 whatever HoursWorked returns.
        Dim dblVehicleTotalStorageFees As Double
        Dim dblLaborHoursImpound As Double
        Dim dblNumberOfDaysPastVHD As Double
        Dim dblTaxRate As Double

        Dim datImpoundStart As Date
        ' Comparing ToString with an empty string is how every column in this method detects a
        ' missing value before falling back to a default.
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_START.ToString = "" Then
            datImpoundStart = #1/1/1901#
        Else
            datImpoundStart = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_START
        End If
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_END.ToString = "" Then
            parImpoundEnd = #1/1/1901#
        Else
            ' Formatting to "yyyy/MM/dd HH:mm" and parsing back drops the seconds, so an end time
            ' of 14:35:47 becomes 14:35 before HoursWorked measures the span from datImpoundStart.
            parImpoundEnd = CDate(Format(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_END, "yyyy/MM/dd HH:mm"))
        End If
        Dim datClearDate As Date = #1/1/1901#
        Dim datVHDDate As Date = #1/1/1901#
        Dim datDispositionDate As Date = #1/1/1901#
        ' This method sets the status to a fixed value rather than deriving it from the row.
        parInvStatus = "COMPLETE"

        ''''''''''''IMPOUND INFO'''''''''''''
        Dim dblNumberOfImpoundHoursWorked As Double
        Dim blnLienCorrect As Boolean = True
        Dim dblDistancePickup As Double
        Dim dblPickupRateImpound As Double
        Dim dblDistanceDrop As Double
        Dim dblDropRateImpound As Double
        Dim strPlateStateImpound As String
        '''''''''''''''''''''''''''''''''''''

        ''''''''''LICENSE STATE''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            ' The plate state defaults to "CA" instead of "N/A", unlike the other text fields in
            ' this method.
            strPlateStateImpound = "CA"
        Else
            strPlateStateImpound = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_STATE.ToString
        End If
        dblDailyStorageFee = 0
        ''''''''''VIN''''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_VIN.ToString = "" Then
            ' Each descriptive field from here through the owner ZIP follows the same pattern: the
            ' column text if present, otherwise "N/A".
            parVIN = "N/A"
        Else
            parVIN = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_VIN.ToString
        End If
        ''''''''''LIC PLATE''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_NUMBER.ToString = "" Then
            parLicense = "N/A"
        Else
            parLicense = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_NUMBER.ToString
        End If
        '''''''''''MAKE'''''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_MAKE.ToString = "" Then
            parMake = "N/A"
        Else
            parMake = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_MAKE.ToString
        End If
        '''''''''''MODEL'''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_MODEL.ToString = "" Then
            parModel = "N/A"

        Else
            parModel = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_MODEL.ToString
        End If

        '''''''''''MODEL YEAR''''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_YEAR.ToString = "" Then
            parYear = "N/A"
        Else
            parYear = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_YEAR.ToString
        End If

        ''''''''''LICENSE YEAR''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_YEAR.ToString = "" Then
            parVehicleLicYear = "N/A"
        Else
            parVehicleLicYear = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_LICENSE_YEAR.ToString
        End If
        ' Storage lot and hold are not read from the row, so the output always shows "N/A" for
        ' them.
        parStorageLot = "N/A"
        parHold = "N/A"
        dblNumberOfImpoundHoursWorked = 0
        ''''''''''COLOR''''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_COLOR.ToString = "" Then
            parColor = "N/A"
        Else
            parColor = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).VEHICLE_COLOR.ToString
        End If
        ''''''''''OWNER NAME''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_NAME.ToString = "" Then
            parRO = "N/A"
        Else
            parRO = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_NAME.ToString
        End If
        ''''''''''OWNER ADDRESS''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_ADDRESS.ToString = "" Then
            parROStreet = "N/A"
        Else
            parROStreet = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_ADDRESS.ToString
        End If
        ''''''''''OWNER CITY''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_CITY.ToString = "" Then
            parROCity = "N/A"
        Else
            parROCity = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_CITY.ToString
        End If
        ''''''''''OWNER STATE''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_STATE.ToString = "" Then
            parROState = "N/A"
        Else
            parROState = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_STATE.ToString
        End If
        ''''''''''OWNER ZIP''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_ZIP.ToString = "" Then
            parROZIP = "N/A"
        Else
            parROZIP = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).OWNER_ZIP.ToString
        End If
        ''''''''''IMPOUND AMOUNT CHARGED'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOTAL_CHARGE.ToString = "" Then
            dblTotalChargeImpound = 0
        Else
            dblTotalChargeImpound = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOTAL_CHARGE
        End If
        ''''''''''PAYMENTS TOTAL'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PAYMENTS_TOTAL.ToString = "" Then
            dblPayments = 0
        Else
            dblPayments = Convert.ToDouble(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PAYMENTS_TOTAL)
        End If
        ''''''''''IMPOUND TAX TOTAL'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOTAL_TAX.ToString = "" Then
            dblTaxImpound = 0
        Else
            dblTaxImpound = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOTAL_TAX
        End If
        ''''''''''VEHICLE STORAGE FEE TOTAL'''''''''''''
        dblVehicleTotalStorageFees = 0

        dblNumberOfDaysPastVHD = 0

        ''''''''''TAX RATE'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TRANSPORT_TAX_RATE.ToString = "" Then
            dblTaxRate = 0
        Else
            dblTaxRate = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TRANSPORT_TAX_RATE
        End If
        ''''''''''IMPOUND DISTANCE DRIVEN'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PICKUP_DISTANCE.ToString = "" Then
            ' The string "0" is implicitly converted to the Double 0 under VB's late conversion
            ' rules.
            dblDistancePickup = "0"
        Else
            ' The distance passes through its text form and is converted back to Double, so a
            ' value that does not parse as a number raises an InvalidCastException here.
            dblDistancePickup = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PICKUP_DISTANCE.ToString
        End If
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).DROP_DISTANCE.ToString = "" Then
            dblDistanceDrop = "0"
        Else
            dblDistanceDrop = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).DROP_DISTANCE.ToString
        End If
        ''''''''''IMPOUND RATE CHARGED'''''''''''''
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PICKUP_RATE.ToString = "" Then
            ' Pickup and drop rates use the same text-to-Double conversion as the distances, and
            ' they are multiplied with them in the mileage charge.
            dblPickupRateImpound = "0"
        Else
            dblPickupRateImpound = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).PICKUP_RATE.ToString
        End If

        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).DROP_RATE.ToString = "" Then
            dblDropRateImpound = "0"
        Else
            dblDropRateImpound = DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).DROP_RATE.ToString
        End If

        ''''''''''IMPOUND LABOR HOURS''''''''''''''''''
        dblLaborHoursImpound = HoursWorked(datImpoundStart, parImpoundEnd, False)

        ' Zero days means the inventory text reads "0 Days" and StorageDue is called with zero
        ' days and zero days past the VHD date.
        dblNumberOfDays = 0
        ' Produces the literal text "0 Days".
        parInventoryText = dblNumberOfDays.ToString & " Days"
        ' AmountOfLien receives the base charge, the existing tax, the storage product, the
        ' storage due, the mileage charge and the tax rate. Tax on the storage product, the
        ' storage due and the mileage charge is then added outside the call at the rate divided by
        ' 100. Example: 10 pickup miles at 3.5 plus 5 drop miles at 4 give a mileage charge of 55.
        ' At a rate of 8, 55 × 0.08 = 4.4 is added. StorageDue is evaluated twice with identical
        ' arguments.
        parMoney = AmountOfLien(dblTotalChargeImpound,
        dblTaxImpound,
        dblVehicleTotalStorageFees * dblLaborHoursImpound,
        StorageDue(dblNumberOfDays, dblNumberOfDaysPastVHD, DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_END),
        (dblDistancePickup * dblPickupRateImpound) + (dblDistanceDrop * dblDropRateImpound),
            dblTaxRate) + ((dblVehicleTotalStorageFees * dblLaborHoursImpound) * (dblTaxRate / 100)) + (StorageDue(dblNumberOfDays, dblNumberOfDaysPastVHD, DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).TOW_END) * (dblTaxRate / 100)) + (((dblDistancePickup * dblPickupRateImpound) + (dblDistanceDrop * dblDropRateImpound)) * (dblTaxRate / 100))
        ' A missing COLLECTIONS value is treated as 0 so BalanceDue still receives a number.
        If DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).COLLECTIONS.ToString = "" Then
            parCollections = 0
        Else
            parCollections = Convert.ToDouble(DS_TRN_Print_Data3.qry_TRANSPORT_PRINT_DATA(parRowCount).COLLECTIONS)
        End If

        ' BalanceDue nets payments and collections against the lien amount. FormatCurrency then
        ' formats the result with the current culture's currency settings before it is stored back
        ' into the Double parMoney.
        parMoney = FormatCurrency(BalanceDue(parMoney, dblPayments, parCollections))
    End Sub

End Class
