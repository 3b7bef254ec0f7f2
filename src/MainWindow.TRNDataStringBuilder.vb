Imports System.Text

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region "Transport Information Tab"

    Private Sub TRNDataStringBuilder()
        'Procedure to "pretty" the "information" data on the TRANSPORT INFO tab. Broken out just to clean up the code. - CYSALIN
        'Writes information on the Notes, Transport, and Details tabs. - CYSALIN

        AppendSB("Begin Populating Transport Details - CYSALIN")

        If Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count > 0 Then

            'Start with populating the NOTES section of the TRANSPORT tab - CYSALIN
            TRNlblNotes.Text = ParseNotes(TRNlblInvoiceNumberData.Text, "STD")

            Dim xSBTRN As New StringBuilder

            '--- Details
            'Populate the INVOICE NUMBER section of the TRANSPORT DETAILS tab - CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Insert(0, "Invoice #" & TRNlblInvoiceNumberData.Text)
            TRNlblInvoiceNumber.Text = xSBTRN.ToString

            'Populate the TIME WORKED section of the TRANSPORT DETAILS tab -CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Insert(0, "Start Time: " & TRNlblTowStartData.Text)
            xSBTRN.Append(",  End Time: " & TRNlblTowEndData.Text)
            TRNlblTimeWorked.Text = xSBTRN.ToString

            'Populate the DRIVER & TRUCK section of the TRANSPORT DETAILS tab -CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Insert(0, "Driver was ")
            xSBTRN.Append(TRNlblDriverData.Text)
            xSBTRN.Append(" in Truck # ")
            xSBTRN.Append(TRNlblTruckData.Text)
            TRNlblDriverTruck.Text = xSBTRN.ToString

            'Populate the VEHICLE - Transport section of the TRANSPORT DETAILS tab -CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Insert(0, "VIN: " & TRNlblVehicleInfoVIN.Text)
            xSBTRN.Append("  License: " & TRNlblVehicleInfoLicense.Text)

            If TRNlblVehicleInfoYear.Text = "" Or TRNlblVehicleInfoYear.Text = " " Then
            Else
                xSBTRN.Append("  Year: " & TRNlblVehicleInfoYear.Text)
            End If

            xSBTRN.Append("  Make: " & TRNlblVehicleInfoMake.Text)
            xSBTRN.Append("  Model: " & TRNlblVehicleInfoModel.Text)
            TRNlblVehicleInfo.Text = xSBTRN.ToString

            'Populate MONEY - Transport section of the TRANSPORT DETAILS tab -CYSALIN

            'Declare variables
            Dim DBBaseCharge As Double
            Dim DBMileageRate As Double
            Dim DBMileage As Double
            Dim xDBExtraUnits As Double
            Dim xUnitRate As Double
            Dim xDBPickupUnits As Double
            Dim xPickupRate As Double
            Dim xDBTaxRate As Double
            Dim DBTax As Double
            Dim DBNetCharge As Double
            Dim DBTotalPayments As Double
            Dim xDBBalanceDue As Double

            'Read information from the screen
            If TRNlblBaseChargeData.Text = "" Then
                DBBaseCharge = 0
            Else
                DBBaseCharge = CDbl(TRNlblBaseChargeData.Text)
            End If
            If TRNlblMileageRateData.Text = "" Then
                DBMileageRate = 0
            Else
                DBMileageRate = CDbl(TRNlblMileageRateData.Text)
            End If
            If TRNlblMileageData.Text = "" Then
                DBMileage = 0
            Else
                DBMileage = CDbl(TRNlblMileageData.Text)
            End If
            If TRNlblDropRateData.Text = "" Then
                xUnitRate = 0
            Else
                xUnitRate = CDbl(TRNlblDropRateData.Text)
            End If
            If TRNlblDropDistData.Text = "" Then
                xDBExtraUnits = 0
            Else
                xDBExtraUnits = CDbl(TRNlblDropDistData.Text)
            End If
            If TRNlblPickupRateData.Text = "" Then
                xPickupRate = 0
            Else
                xPickupRate = CDbl(TRNlblPickupRateData.Text)
            End If
            If TRNlblPickupDistData.Text = "" Then
                xDBPickupUnits = 0
            Else
                xDBPickupUnits = CDbl(TRNlblPickupDistData.Text)
            End If
            If TRNlblTaxRateData.Text = "" Then
                xDBTaxRate = 0
            Else
                xDBTaxRate = CDbl(TRNlblTaxRateData.Text)
            End If
            If TRNlblTaxChargedData.Text = "" Then
                DBTax = 0
            Else
                DBTax = CDbl(TRNlblTaxChargedData.Text)
            End If

            'Recalculate Tax if BaseCharge isn't null - CYSALIN
            If TRNlblBaseChargeData.Text = "" Then
            Else
                DBTax += DBBaseCharge * (xDBTaxRate / 100)
            End If

            'Recalculate Tax if Mileage, etc. isn't null - CYSALIN
            If TRNlblMileageData.Text = "" Then
            Else
                DBTax += ((DBMileage * DBMileageRate) + (xDBPickupUnits * xPickupRate) + (xDBExtraUnits * xUnitRate)) * (xDBTaxRate / 100)
            End If

            If TRNlblNetChargeData.Text = "" Then
                DBNetCharge = 0
            Else
                DBNetCharge = CDbl(TRNlblNetChargeData.Text)
            End If
            If TRNlblTotalPaymentsData.Text = "" Then
                DBTotalPayments = 0
            Else
                DBTotalPayments = CDbl(TRNlblTotalPaymentsData.Text)
            End If

            'Put the values onto the screen
            TRNlblTax.Text = FormatCurrency(DBTax, , TriState.True, TriState.True, TriState.True)
            TRNlblNetCharge.Text = FormatCurrency(DBNetCharge, , TriState.True, TriState.True, TriState.True)
            TRNlblTotalPayments.Text = FormatCurrency(DBTotalPayments, , TriState.True, TriState.True, TriState.True)
            TRNlblBase.Text = FormatCurrency(DBBaseCharge, , TriState.True, TriState.True, TriState.True)
            TRNlblMileageRate.Text = FormatCurrency((DBMileage * DBMileageRate) + (xDBPickupUnits * xPickupRate) + (xDBExtraUnits * xUnitRate), , TriState.True, TriState.True, TriState.True)

            'Populate BUSINESS - Transport section of the TRANSPORT DETAILS tab -CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            If TRNlblBillingNameData.Text = "" Or TRNlblBillingNameData.Text = "." Then
                TRNlblBilling.Text = "There is no Billing Customer associated with this invoice."
            Else
                xSBTRN.Insert(0, "The Billing Customer is " & TRNlblBillingNameData.Text)

                If TRNlblBillingPOData.Text = "" Or TRNlblBillingPOData.Text = "." Then
                    xSBTRN.Append(" and there is no PO Number on record.")
                    TRNlblBilling.Text = xSBTRN.ToString
                Else
                    xSBTRN.Append(" and the PO Number is " & TRNlblBillingPOData.Text)
                    TRNlblBilling.Text = xSBTRN.ToString
                End If

            End If

            'Populate COLLECTIONS - Transport section of the TRANSPORT DETAILS tab -CYSALIN
            Dim xDBCollections As Double
            xSBTRN.Remove(0, xSBTRN.Length)
            If TRNlblCollectionsData.Text = "" Then
                xSBTRN.Insert(0, "$0.00")
                xDBCollections = 0
            Else
                xSBTRN.Insert(0, FormatCurrency(TRNlblCollectionsData.Text))
                xDBCollections = CDbl(TRNlblCollectionsData.Text)
            End If
            TRNlblCollections.Text = xSBTRN.ToString

            'Populate DISPATCH DETAILS section of the TRANSPORT DETAILS tab - CYSALIN
            'First get Balance Due, since we need it to know which color to put the text on the screen. - CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xDBBalanceDue = AmountOfLien(CDbl(TRNlblNetCharge.Text), CDbl(TRNlblTax.Text), DBBaseCharge, 0, (DBMileage * DBMileageRate) + (xDBPickupUnits * xPickupRate) + (xDBExtraUnits * xUnitRate), xDBTaxRate)
            xDBBalanceDue = BalanceDue(CSng(xDBBalanceDue), CSng(TRNlblTotalPayments.Text), CSng(xDBCollections))
            TRNlblBalanceDueData.Text = FormatCurrency(xDBBalanceDue)
            xSBTRN.Insert(0, "Balance Due: " & TRNlblBalanceDueData.Text & Chr(9))
            TRNlblBalanceDue.Text = xSBTRN.ToString

            'Set the color for the Balance Due data on the screen. If the Balance Due is above zero, then it's a Maroon color. If it's zero or less, then it's a DarkGreen color - CYSALIN
            If xDBBalanceDue > 0 Then
                TRNlblBalanceDue.ForeColor = Color.Maroon
            Else
                TRNlblBalanceDue.ForeColor = Color.DarkGreen
            End If

            'Now populate the rest of the DISPATCH DETAILS section - CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN.Insert(0, "Total Distance Travelled: ")
            xSBTRN.Append(TRNlblTotalDistanceData.Text)
            xSBTRN.Append(" miles")
            xSBTRN.Append(Chr(13) & Chr(10))
            xSBTRN.Append("Total Distance Charged: ")
            xSBTRN.Append(TRNlblExtraMilesData.Text)
            xSBTRN.Append(" miles")
            TRNlblDispatchDistance.Text = xSBTRN.ToString

            'Populate DISPATCH INFORMATION section on the TRANSPORT DETAILS tab -CYSALIN
            xSBTRN.Remove(0, xSBTRN.Length)
            If TRNlblContactNameData.Text = "" Or TRNlblContactNameData.Text = "." Then
                xSBTRN.Insert(0, "There is no Contact Name")
            Else
                xSBTRN.Insert(0, "Contact Name is ")
                xSBTRN.Append(TRNlblContactNameData.Text)
            End If
            If TRNlblContactPhoneData.Text = "" Or TRNlblContactPhoneData.Text = "." Then
                xSBTRN.Append(" with no Phone Number on record.")
            Else
                xSBTRN.Append("; Phone Number is ")
                xSBTRN.Append(TRNlblContactPhoneData.Text)
            End If
            xSBTRN.Append(Chr(13) & Chr(10) & "-----" & Chr(13) & Chr(10))
            TRNtxtDispatchInformation.Text = xSBTRN.ToString

            xSBTRN.Remove(0, xSBTRN.Length)
            If TRNlblPickupLocationData.Text = "" Or TRNlblPickupLocationData.Text = "." Then
                If TRNlblPickupAddressData.Text = "" Or TRNlblPickupAddressData.Text = "." Then
                    If TRNlblPickupCityData.Text = "" Or TRNlblPickupCityData.Text = "." Then
                        xSBTRN.Insert(0, "No Pickup Location is on record.")
                    Else
                        xSBTRN.Insert(0, "Pickup Location is in ")
                        xSBTRN.Append(TRNlblPickupCityData.Text)
                    End If
                Else
                    xSBTRN.Insert(0, "Pickup Location is at ")
                    xSBTRN.Append(TRNlblPickupAddressData.Text)
                    If TRNlblPickupCityData.Text = "" Or TRNlblPickupCityData.Text = "." Then
                    Else
                        xSBTRN.Append(", ")
                        xSBTRN.Append(TRNlblPickupCityData.Text)
                    End If
                End If
            Else
                xSBTRN.Insert(0, "Pickup Location is at ")
                xSBTRN.Append(TRNlblPickupLocationData.Text)
                If TRNlblPickupAddressData.Text = "" Or TRNlblPickupAddressData.Text = "." Then
                Else
                    xSBTRN.Append(", ")
                    xSBTRN.Append(TRNlblPickupAddressData.Text)
                End If
                If TRNlblPickupCityData.Text = "" Or TRNlblPickupCityData.Text = "." Then
                Else
                    xSBTRN.Append(", ")
                    xSBTRN.Append(TRNlblPickupCityData.Text)
                End If
            End If
            xSBTRN.Append(Chr(13) & Chr(10) & "-----" & Chr(13) & Chr(10))
            TRNtxtDispatchInformation.Text += xSBTRN.ToString

            xSBTRN.Remove(0, xSBTRN.Length)
            If TRNlblDropLocationData.Text = "" Or TRNlblDropLocationData.Text = "." Then
                If TRNlblDropAddressData.Text = "" Or TRNlblDropAddressData.Text = "." Then
                    If TRNlblDropCityData.Text = "" Or TRNlblDropCityData.Text = "." Then
                        xSBTRN.Insert(0, "No Drop Location is on record.")
                    Else
                        xSBTRN.Insert(0, "Drop Location is in ")
                        xSBTRN.Append(TRNlblDropCityData.Text)
                    End If
                Else
                    xSBTRN.Insert(0, "Drop Location is at ")
                    xSBTRN.Append(TRNlblDropAddressData.Text)
                    If TRNlblDropCityData.Text = "" Or TRNlblDropCityData.Text = "." Then
                    Else
                        xSBTRN.Append(", ")
                        xSBTRN.Append(TRNlblDropCityData.Text)
                    End If
                End If
            Else
                xSBTRN.Insert(0, "Drop Location is at ")
                xSBTRN.Append(TRNlblDropLocationData.Text)
                If TRNlblDropAddressData.Text = "" Or TRNlblDropAddressData.Text = "." Then
                Else
                    xSBTRN.Append(", ")
                    xSBTRN.Append(TRNlblDropAddressData.Text)
                End If
                If TRNlblDropCityData.Text = "" Or TRNlblDropCityData.Text = "." Then
                Else
                    xSBTRN.Append(", ")
                    xSBTRN.Append(TRNlblDropCityData.Text)
                End If
            End If
            TRNtxtDispatchInformation.Text += xSBTRN.ToString

            'Clean up Work String Builder
            xSBTRN.Remove(0, xSBTRN.Length)
            xSBTRN = Nothing

        End If

        AppendSB("End CYSALIN")

    End Sub 'Writes information on the Notes, Transport, and Details tabs. - CYSALIN

#End Region

#Region "Quick Find code"

    Private Sub TRNbtnQuickFind_Click(sender As Object, e As EventArgs) Handles TRNbtnQuickFind.Click
        AppendSB("Transport Search - Click Quick Find")

        'If the Quick Find textbox is empty, ignore this button - CYSALIN
        If TRNtxtQuickFind.Text = "" Then
        Else
            WorkingBit = True
            XProcessCount += 1
            Dim xMSG As String
            Dim xCPB As New ClassXProcessing(10) 'Show the progress bar on the screen (if used)
            If XProcessCount > 1 Then
            Else
                XProcessCount = 1
                SplashProgressMax = 100
                SplashProgress = 1
                xCPB.Start()
            End If

            'Call the routine to set the SelectCommand.CommandText property to find the corresponding Invoice Number given - CYSALIN
            xMSG = TRNInvoiceNumber(TRNtxtQuickFind.Text)
            DA_Transport_Info.SelectCommand.CommandText = xMSG

            Load_DS_Transport_Info()

            If DBLockedProceed Then 'Query ran successfully. Check dataset counts for matches. - CYSALIN
                If Me.BindingContext(DS_Transport_Info1, "qry_TRANSPORT_INFO").Count > 0 Then
                    DA_Transport_Info_CommandText = DA_Transport_Info.SelectCommand.CommandText
                    DS_Transport_Info1_PositionChanged()
                    MasterTab.SelectedIndex = TPTransport.TabIndex
                    TransportTab.SelectedIndex = TPTransportDetails.TabIndex
                    'To maintain the look of the screen, we're going to change the name of this system object. Otherwise, the "Query Type" on the "System Information" tab will say "Form_Load" - CYSALIN
                    TRNlblQueryType.Text = "Quick Find: Invoice Number " & TRNtxtQuickFind.Text
                Else
                    ProcessingPause = True
                    MsgBox("No record found with Invoice Number " & TRNtxtQuickFind.Text, , "Record Not Found")
                    ProcessingPause = False
                End If
            Else
                ProcessingPause = True
                MsgBox("Unable to Load Transport Information (MainWindow_QuickFind). Exception Code:" & vbCrLf & vbCrLf & OopsMessage, , "Load Transport Information Failed")
                ProcessingPause = False
                AppendSB("Load Dataset Failed - MainWindow_QuickFind")
            End If
            XProcessCount -= 1
            If XProcessCount > 0 Then
            Else
                XProcessCount = 0
                WorkingBit = False
                xCPB = Nothing
                GC.Collect()
            End If
        End If

        'Either way... after going through this process, the Quick Find textbox is going to be empty coming state - CYSALIN
        TRNtxtQuickFind.Text = ""
        AppendSB("End Quick Find")
        LogGSB()
    End Sub

    Private Sub TRNtxtQuickFind_TextChanged(sender As Object, e As EventArgs) Handles TRNtxtQuickFind.TextChanged
        Me.AcceptButton = TRNbtnQuickFind
    End Sub

#End Region

End Class
