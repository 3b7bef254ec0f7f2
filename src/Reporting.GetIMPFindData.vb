' Turns one row of the impound search results into display values. It reads row parRowCount of
' DS_IMP_Find_Results1.qry_IMPOUND_INFO and replaces blank or "." fields with placeholders such as
' "N/A", "NONE" or the 1/1/1901 date. It then derives an inventory status and picks storage-time
' and lien-status routines by the form's StateName, also using CountyName for California. The
' results come back only through ByRef parameters. Storage days must be worked out before the
' money total, because the lien amount and its tax both use StorageDays. The last step reduces
' that total by payments and collections.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls.UI.Docking
Imports System.Drawing.Color
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Partial Public Class Reporting
    Inherits System.Windows.Forms.Form


#Region "IMPOUND SEARCH"
    ''' <summary>
    ''' Reads from the results row at index parRowCount and returns nothing directly; the caller
    ''' gets every value through the ByRef parameters. parEffectiveReleaseDate is not assigned here,
    ''' but is passed by reference to whichever storage-time routine runs. parLienStatus is set only
    ''' inside the Try, so if that block throws before it is assigned, the caller's value is left as
    ''' it was.
    ''' </summary>
    Private Sub GetIMPFindData(ByVal parRowCount As Integer, ByRef parInvoiceNumber As String, ByRef parImpoundEnd As Date, ByRef parLicense As String, ByRef parVIN As String, ByRef parMake As String,
                               ByRef parModel As String, ByRef parColor As String, ByRef parRO As String, ByRef parMoney As Double, ByRef parLienStatus As String, ByRef parInventoryText As String, ByRef parStorageLot As String, ByRef parHold As String,
                               ByRef parEffectiveReleaseDate As Date, ByRef parYear As String, ByRef parVehicleLicYear As String, ByRef parInvStatus As String, ByRef parCollections As Double, ByRef parPayment As Double, ByRef parLicenseState As String, ByRef parCallNumber As String,
                               ByRef parTimeCallCreated As String, ByRef parTimeCallDispatched As String,
                               ByRef parTimeCallArrive As String, ByRef parTimeCallDepart As String, ByRef parTimeCallDrop As String, ByRef parIncident As String, ByRef parInfraction As String, ByRef parBadge As String, ByRef parDriver As String, ByRef parTruck As String,
                               ByRef parVehicleBody As String, ByRef parIMPLocation As String, ByRef parIMPAddress As String, ByRef parRFI As String, ByRef parPONumber As String, ByRef parAuctionLoc As String, ByRef parAuctionDate As Date, ByRef parRedeemer As String)
        'Setup variables
        Dim ImpoundStart As Date
        ' Missing dates in this method are held as the sentinel #1/1/1901#, and later comparisons
        ' test against that exact value to mean "not set".
        Dim ReleaseDate As Date
        Dim Auctiondate As Date
        Dim AVRReturned As Date
        Dim TotalCharge As Double
        Dim Storageamount As Double
        Dim HourlyRate As Double
        Dim DailyRate As Double
        Dim TaxRate As Double
        Dim StorageDays As Double
        Dim HourDue As Double
        Dim ImpPos As Integer = Me.BindingContext(DS_IMP_Find_Results1, "qry_IMPOUND_INFO").Position
        Dim NoStorageLimit As Boolean
        Dim HoldTime As Double
        Dim TotalTax As Double
        Dim VehicleLicenseState As String
        Dim PickupDistance As Double
        Dim DropDistance As Double
        Dim PickupRate As Double
        Dim DropRate As Double
        Dim CAstatus As String
        '-----------------------------------------------------------------------
        'For each row on the inventory screen, fill the tow information
        '-----------------------------------------------------------------------
        parInvoiceNumber = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INVOICE_NUMBER.ToString

        ' A blank column is detected through ToString = "", so the sentinel replaces it; otherwise
        ' the stored start date is used unchanged.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_START.ToString = "" Then
            ImpoundStart = #1/1/1901#
        Else
            ImpoundStart = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_START
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_END.ToString = "" Then
            parImpoundEnd = #1/1/1901#
        Else
            ' Formatting to "yyyy/MM/dd HH:mm" and assigning the string back to a Date drops the
            ' seconds. For example, 2:15:42 PM becomes 2:15 PM on the same day, and that trimmed
            ' time is what the storage and hourly routines receive.
            parImpoundEnd = Format(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_END, "yyyy/MM/dd HH:mm")
        End If

        ' AVRReturned is used only by the Washington storage and lien calls further down.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AVR_RETURNED.ToString = "" Then
            AVRReturned = #1/1/1901#
        Else
            AVRReturned = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AVR_RETURNED
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_DATE.ToString = "" Then
            ReleaseDate = #1/1/1901#
        Else
            ReleaseDate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_DATE
        End If


        ' The auction date goes both to a local variable, which drives status and storage logic,
        ' and to the output parameter, so the caller gets the sentinel when none is recorded.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_DATE.ToString = "" Then
            Auctiondate = #1/1/1901#
            parAuctionDate = #1/1/1901#
        Else
            Auctiondate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_DATE
            parAuctionDate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_DATE

        End If

        ' A single "." is treated like an empty value. The same placeholder convention is used for
        ' many of the text columns below.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_NUMBER.ToString = "" Then
            parCallNumber = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_NUMBER = "." Then
                parCallNumber = "NONE"

            Else
                parCallNumber = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_NUMBER.ToString
            End If
        End If

        ' Each call timestamp becomes "NONE" if it is blank or earlier than 1/2/1901. The second
        ' test also catches the 1/1/1901 sentinel when it is stored in the column itself.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_TIME.ToString = "" Then
            parTimeCallCreated = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_TIME < CDate("1/2/1901") Then
                parTimeCallCreated = "NONE"
            Else
                parTimeCallCreated = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).CALL_TIME.ToString
            End If
        End If

        ' The same blank-or-sentinel rule applies to the estimated pickup time, which is returned
        ' as the dispatched time.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ESTIMATED.ToString = "" Then
            parTimeCallDispatched = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ESTIMATED < CDate("1/2/1901") Then
                parTimeCallDispatched = "NONE"
            Else
                parTimeCallDispatched = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ESTIMATED.ToString
            End If
        End If

        ' The actual pickup time is returned as the arrival time, using the same "NONE" rule.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ACTUAL.ToString = "" Then
            parTimeCallArrive = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ACTUAL < CDate("1/2/1901") Then
                parTimeCallArrive = "NONE"
            Else
                parTimeCallArrive = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_TIME_ACTUAL.ToString
            End If
        End If
        ' The estimated drop time is returned as the departure time, using the same "NONE" rule.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ESTIMATED.ToString = "" Then
            parTimeCallDepart = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ESTIMATED < CDate("1/2/1901") Then
                parTimeCallDepart = "NONE"
            Else
                parTimeCallDepart = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ESTIMATED.ToString
            End If
        End If
        ' The actual drop time is returned as the drop time, using the same "NONE" rule.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ACTUAL.ToString = "" Then
            parTimeCallDrop = "NONE"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ACTUAL < CDate("1/2/1901") Then
                parTimeCallDrop = "NONE"
            Else
                parTimeCallDrop = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_TIME_ACTUAL.ToString
            End If
        End If
        ' While REMOVE_INVENTORY is False the vehicle counts as still held. A release date wins
        ' over an auction date. A future auction date still reads "IN INVENTORY", and a past one
        ' gives "IN INVENTORY WITH AUCTION DATE". Example: no release date and an auction date
        ' from last week gives "IN INVENTORY WITH AUCTION DATE".
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).REMOVE_INVENTORY = False Then
            ' Both dates still at the sentinel means nothing is scheduled.
            If ReleaseDate = #1/1/1901# And Auctiondate = #1/1/1901# Then
                parInvStatus = "IN INVENTORY"
            ElseIf ReleaseDate <> #1/1/1901# Then
                parInvStatus = "IN INVENTORY WITH RELEASE DATE"
            ElseIf Auctiondate > Now Then
                parInvStatus = "IN INVENTORY"
            Else
                parInvStatus = "IN INVENTORY WITH AUCTION DATE"
            End If
        Else
            ' For removed vehicles, "RELEASED" and "AUCTIONED" also need a real release or auction
            ' name (not "."). Example: a release date with RELEASE_NAME "." falls through to the
            ' auction test, and then to "UNKNOWN" if that also fails.
            If ReleaseDate = #1/1/1901# And Auctiondate = #1/1/1901# Then
                parInvStatus = "LOST"
            ElseIf ReleaseDate <> #1/1/1901# And DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_NAME <> "." Then
                parInvStatus = "RELEASED"
            ElseIf Auctiondate < Now And DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME <> "." Then
                parInvStatus = "AUCTIONED"
            Else
                parInvStatus = "UNKNOWN"
            End If
        End If
        '-------------------------------------------------------------------------------
        'Get storage days
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).NO_STORAGE_LIMIT = True Then
            NoStorageLimit = True
        Else
            NoStorageLimit = False
        End If
        ' This state value feeds only the storage-time routines and defaults to "CA" when blank.
        ' The displayed license state further down defaults to "N/A" instead, so the two can
        ' differ for the same row.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            VehicleLicenseState = "CA"
        Else
            VehicleLicenseState = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_STATE.ToString
        End If
        ' REMOVE_STORAGE, or 0 when blank, is passed to every storage-time routine as
        ' Storageamount.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).REMOVE_STORAGE.ToString = "" Then
            Storageamount = 0
        Else
            Storageamount = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).REMOVE_STORAGE
        End If
        '-------------------------------------------------------------------------------
        'Complete Lien Owner Tow Info
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PO_NUMBER.ToString = "" Then
            parPONumber = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PO_NUMBER.ToString = "." Then
                parPONumber = "N/A"
            Else
                parPONumber = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PO_NUMBER.ToString
            End If
        End If
        ' The auction location is built by appending street, city and state in that order. Each
        ' part that is present and not "." is added with ", " before it. Parts that are blank or
        ' "." are skipped.
        parAuctionLoc = ""
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STREET.ToString = "" Then
            parAuctionLoc = ""
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STREET.ToString = "." Then
                parAuctionLoc = ""
            Else
                parAuctionLoc = parAuctionLoc & ", " & DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STREET.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_CITY.ToString <> "" AndAlso DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_CITY.ToString <> "." Then
            parAuctionLoc = parAuctionLoc & ", " & DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_CITY.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STATE.ToString <> "" AndAlso DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STATE.ToString <> "." Then
            parAuctionLoc = parAuctionLoc & ", " & DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_NAME_STATE.ToString
        End If
        ' VIN, license number, license state, make, model, year, license year and color map only a
        ' blank value to "N/A"; a "." in these columns is returned unchanged.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_VIN.ToString = "" Then
            parVIN = "N/A"
        Else
            parVIN = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_VIN.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_NUMBER.ToString = "" Then
            parLicense = "N/A"
        Else
            parLicense = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_NUMBER.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            parLicenseState = "N/A"
        Else
            parLicenseState = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_STATE.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_MAKE.ToString = "" Then
            parMake = "N/A"
        Else
            parMake = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_MAKE.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_MODEL.ToString = "" Then
            parModel = "N/A"
        Else
            parModel = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_MODEL.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_YEAR.ToString = "" Then
            parYear = "N/A"
        Else
            parYear = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_YEAR.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_YEAR.ToString = "" Then
            parVehicleLicYear = "N/A"
        Else
            parVehicleLicYear = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_LICENSE_YEAR.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_COLOR.ToString = "" Then
            parColor = "N/A"
        Else
            parColor = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_COLOR.ToString
        End If
        ' Body style, impound location, address, RFI, incident, infraction, badge, driver and
        ' truck map both blank and "." to "N/A".
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_BODY.ToString = "" Then
            parVehicleBody = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_BODY.ToString = "." Then
                parVehicleBody = "N/A"
            Else
                parVehicleBody = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).VEHICLE_BODY.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC.ToString = "" Then
            parIMPLocation = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC.ToString = "." Then
                parIMPLocation = "N/A"
            Else
                parIMPLocation = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC_ST_ADD.ToString = "" Then
            parIMPAddress = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC_ST_ADD.ToString = "." Then
                parIMPAddress = "N/A"
            Else
                parIMPAddress = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_LOC_ST_ADD.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RFI.ToString = "" Then
            parRFI = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RFI.ToString = "." Then
                parRFI = "N/A"
            Else
                parRFI = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RFI.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INCIDENT_NUMBER.ToString = "" Then
            parIncident = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INCIDENT_NUMBER.ToString = "." Then
                parIncident = "N/A"
            Else
                parIncident = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INCIDENT_NUMBER.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INFRACTION_NUMBER.ToString = "" Then
            parInfraction = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INFRACTION_NUMBER.ToString = "." Then
                parInfraction = "N/A"
            Else
                parInfraction = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).INFRACTION_NUMBER.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).OFFICER_BADGE.ToString = "" Then
            parBadge = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).OFFICER_BADGE.ToString = "." Then
                parBadge = "N/A"
            Else
                parBadge = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).OFFICER_BADGE.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).EMPLOYEE_NAME.ToString = "" Then
            parDriver = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).EMPLOYEE_NAME.ToString = "." Then
                parDriver = "N/A"
            Else
                parDriver = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).EMPLOYEE_NAME.ToString
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TRUCK_NUMBER.ToString = "" Then
            parTruck = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TRUCK_NUMBER.ToString = "." Then
                parTruck = "N/A"
            Else
                parTruck = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TRUCK_NUMBER.ToString
            End If
        End If
        '-------------------------------------------------------------------------------
        'StorageLot,Hold,Redeemer
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).STORAGE_LOT.ToString = "" Then
            ' The storage lot and RO name follow the blank-only rule; a "." is passed through.
            parStorageLot = "N/A"
        Else
            parStorageLot = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).STORAGE_LOT.ToString
        End If
        ' HoldTime encodes the hold for the Washington lien logic: 0 when blank, -1 for any
        ' negative stored value (shown as "INDEFINITE"), otherwise the stored number of days.
        ' Example: a stored 20 gives "20 DAYS" and HoldTime 20.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).HOLD_TIME.ToString = "" Then
            parHold = "N/A"
            HoldTime = 0
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).HOLD_TIME.ToString < 0 Then
                parHold = "INDEFINITE"
                HoldTime = -1
            Else
                parHold = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).HOLD_TIME.ToString & " DAYS"
                HoldTime = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).HOLD_TIME
            End If
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RO_NAME.ToString = "" Then
            parRO = "N/A"
        Else
            parRO = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RO_NAME.ToString
        End If
        ' The redeemer comes from RELEASE_NAME, with blank or "." shown as "N/A".
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_NAME.ToString = "" Then
            parRedeemer = "N/A"
        Else
            If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_NAME.ToString = "." Then
                parRedeemer = "N/A"
            Else
                parRedeemer = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).RELEASE_NAME.ToString
            End If
        End If

        '---------------------------------------------------------------------------------------------------------------------------
        'New values for new tow fee formula
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TOTAL_CHARGE.ToString = "" Then
            TotalCharge = 0
        Else
            TotalCharge = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TOTAL_CHARGE
        End If

        '---------------------------------------------------------------------------------------------------------------------------
        'New total payment and total taxes
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PAYMENTS_TOTAL.ToString = "" Then
            parPayment = 0
        Else
            parPayment = Convert.ToDouble(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PAYMENTS_TOTAL)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TOTAL_TAX.ToString = "" Then
            TotalTax = 0
        Else
            TotalTax = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TOTAL_TAX
        End If
        '---------------------------------------------------------------------------------------------------------------------------

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AGENCY_HOURLY_RATE.ToString = "" Then
            HourlyRate = 0
        Else
            HourlyRate = Convert.ToDouble(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AGENCY_HOURLY_RATE)
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AGENCY_DAILY_RATE.ToString = "" Then
            DailyRate = 0
        Else
            DailyRate = Convert.ToDouble(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AGENCY_DAILY_RATE)
        End If
        ' TaxRate is a percentage and is later divided by 100. For example, 8 means 8 percent.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TAX_RATE.ToString = "" Then
            TaxRate = 0
        Else
            TaxRate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).TAX_RATE
        End If

        ' The distances and rates are read as text and converted implicitly to Double; a blank
        ' becomes "0", which converts to 0. Pickup distance × pickup rate plus drop distance ×
        ' drop rate forms the mileage charge used below.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_DISTANCE.ToString = "" Then
            PickupDistance = "0"
        Else
            PickupDistance = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_DISTANCE.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_DISTANCE.ToString = "" Then
            DropDistance = "0"
        Else
            DropDistance = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_DISTANCE.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_RATE.ToString = "" Then
            PickupRate = "0"
        Else
            PickupRate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PICKUP_RATE.ToString
        End If
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_RATE.ToString = "" Then
            DropRate = "0"
        Else
            DropRate = DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).DROP_RATE.ToString
        End If
        '-------------------------------------------------------------------------------

        HourDue = HoursWorked(ImpoundStart, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AGENCY_FLAT)

        ' Only the state-specific storage and lien calls are guarded. On an exception, StorageDays
        ' keeps whatever value it had (0 if none was assigned yet), and the money total after the
        ' block is still computed.
        Try
            '-------------------------------------------------------------------------------
            Select Case StateName
                ' The lien row is looked up with DataTable.Select by invoice number. Single quotes
                ' are doubled so that an invoice containing an apostrophe still forms a valid
                ' filter string. Each later column read runs the same Select again and takes the
                ' first match, index 0.
                Case "CA"
                    If DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'").Length > 0 Then
                        ' In Santa Cruz county the storage start passed in is the impound end time
                        ' rather than the impound start time.
                        If CountyName = "SANTA CRUZ" Then
                            StorageDays = CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_INF1126_PRINT"), Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        Else
                            StorageDays = CA_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_INF1126_PRINT"), Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        End If
                        ' The California lien status code is computed from the salvage value,
                        ' invoice and many lien-tracking columns of the matched tbl_LIEN_CA row,
                        ' plus the auction date. It is then turned into display text together with
                        ' the REG6xx print, DMV record and opposition-clear date.
                        CAstatus = CA_LienStatus(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, parInvoiceNumber, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_INF1126_PRINT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_INF1126_RETURN"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_STOP"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_LSU_CONTACTED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_STOP_CLEARED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_DMV_RECORD"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_REG6xx_PRINT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_LIEN_SALE_APPROVED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_LSA_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_ADVERTISE_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPPOSITION"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPPOSITION_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_COURT_ACTION_FILED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_COURT_FILE_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPPOSITION_CLEARED"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_CLEAR_DATE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_CLEAR_RELEASE"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_CLEAR_COURT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_CLEAR_CVC22851"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_REQUEST_LS"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_REQUEST_LS_DATE"), Auctiondate)
                        parLienStatus = CA_LienStatusText(CAstatus, 1, Auctiondate, DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_REG6xx_PRINT"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_DMV_RECORD"), DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("CA_OPP_CLEAR_DATE"))
                    Else
                        ' With no California lien row, 1/1/1901 is passed in place of the INF1126
                        ' print date, and the status is fixed as "*Unknown". The same Santa Cruz
                        ' start-date rule still applies.
                        If CountyName = "SANTA CRUZ" Then
                            StorageDays = CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, #1/1/1901#, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        Else
                            StorageDays = CA_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, #1/1/1901#, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        End If

                        parLienStatus = "*Unknown"
                    End If
                ' Florida and Texas compute storage days only; their lien status is always
                ' "*Unknown".
                Case "FL"
                    StorageDays = FL_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"
                ' Indiana follows the California pattern. A matching tbl_LIEN_IN row supplies BMV,
                ' notice and record-search columns for the status; without one, only storage days
                ' are computed and the status is "*Unknown".
                Case "IN"
                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'").Length > 0 Then
                        StorageDays = IN_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        CAstatus = IN_LienStatus(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).IMPOUND_END, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_DATE, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).AUCTION_ADVERTISED, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).JUNK, DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_BMV_OWNER_INFO_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_BMV_RESPONSE_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_OWNER_NOTIFY_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_AUCTION_NOTIFY_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_NO_IN_RECORD"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_SEARCH_OTHER_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_NO_OTHER_RECORD"))
                        parLienStatus = IN_LienStatusText(CAstatus, 1, parImpoundEnd, Auctiondate, DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_BMV_OWNER_INFO_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" + Replace(parInvoiceNumber, "'", "''") + "'")(0)("IN_OWNER_NOTIFY_DATE"))
                    Else
                        StorageDays = IN_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                        parLienStatus = "*Unknown"
                    End If
                Case "TX"
                    StorageDays = TX_StorageTime(parInvoiceNumber, ImpoundStart, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).SALVAGE_VALUE.ToString, Storageamount, ReleaseDate, Auctiondate, VehicleLicenseState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"
                ' The Washington branch uses the impound end time, the AVR return date and the
                ' no-storage-limit flag for storage. Its lien status is computed inline from the
                ' hold time, the NOI/AVR/NOCAS print flags, the release and auction dates, an
                ' abandoned date derived from impound end, hold time and deposit, and whether the
                ' vehicle is still in inventory.
                Case "WA"
                    StorageDays = WA_StorageTime(parInvoiceNumber, parImpoundEnd, AVRReturned, Storageamount, ReleaseDate, Auctiondate, NoStorageLimit, True, parEffectiveReleaseDate)
                    parLienStatus = WA_LienStatusText(WA_LienStatus(HoldTime, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PRINT_NOI, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PRINT_AVR, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PRINT_NOCAS, ReleaseDate, Auctiondate, AVRReturned, WA_AbandonedDate(parImpoundEnd, HoldTime, DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PAYMENT_DEPOSIT), DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).PAYMENT_DEPOSIT, Not DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).REMOVE_INVENTORY), 1)
                ' Any other StateName uses the default storage and lien routines, with impound end
                ' as the storage start.
                Case Else
                    StorageDays = Default_StorageTime(parInvoiceNumber, parImpoundEnd, Storageamount, ReleaseDate, Auctiondate, True, parEffectiveReleaseDate)
                    parLienStatus = Default_LienStatusText(Default_LienStatus, 1)
            End Select
            ' StorageDays is a Double, so its text can include a fraction; for example 2.5 becomes
            ' "2.5 Days".
            parInventoryText = StorageDays.ToString & " Days"
        Catch ex As Exception
            ' The failure is logged under the label "FillIMPFindView (2)", with message and stack
            ' trace, before LogGSB is called; the row then shows "Unknown" for inventory time.
            AppendSB(Me.Name.ToString & ": FillIMPFindView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            parInventoryText = "Unknown"
        End Try
        ' The total is AmountOfLien's result plus tax on the hourly, storage and mileage charges.
        ' StorageDue is called twice with the same arguments, once inside AmountOfLien's argument
        ' list and once for its tax. Example: rate 100 × 2 hours = 200, mileage 10×3 + 5×2 = 40,
        ' tax 8 percent; the added tax is 0.08 × (200 + storage + 40).
        parMoney = AmountOfLien(TotalCharge, TotalTax, HourlyRate * HourDue, StorageDue(StorageDays, DailyRate, parImpoundEnd), (PickupDistance * PickupRate) + (DropDistance * DropRate), TaxRate) _
                   + (HourlyRate * HourDue * (TaxRate / 100)) + (StorageDue(StorageDays, DailyRate, parImpoundEnd) * (TaxRate / 100)) + ((PickupDistance * PickupRate) + (DropDistance * DropRate)) * (TaxRate / 100)
        ' Collections default to 0 when blank and are returned as well as used in the balance.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).COLLECTIONS.ToString = "" Then
            parCollections = 0
        Else
            parCollections = Convert.ToDouble(DS_IMP_Find_Results1.qry_IMPOUND_INFO(parRowCount).COLLECTIONS)
        End If
        ' BalanceDue combines the computed total with payments and collections. The result is
        ' turned into a currency string using the regional settings, then converted back into the
        ' Double parameter, so the returned amount carries that currency rounding.
        parMoney = FormatCurrency(TowAdminWA.BalanceDue(parMoney, parPayment, parCollections))
    End Sub
#End Region

End Class
