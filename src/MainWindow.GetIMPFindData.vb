' Builds the display values for one row of the impound search results. It reads the row at index
' parRowCount of DS_IMP_Find_Results1.qry_IMPOUND_INFO and returns everything through ByRef
' parameters. Blank columns are replaced by fallbacks: #12/31/1899# for dates, "N/A" for text and
' 0 for amounts. It then derives an inventory status and picks storage and lien rules from
' StateName, reading the CA or IN lien table by invoice number when a matching row exists. Finally
' it prices the lien and the balance through TowAdminWA. An exception inside the state rules is
' logged and leaves the inventory text as "Unknown" instead of ending the method.
Option Explicit On
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Telerik
Imports Telerik.Windows
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports TowAdmin.TowAdminGlobal
Imports TowAdmin.TowAdminWA
Imports TowAdmin.TowAdminInterface

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' parRowCount is used as the row index into qry_IMPOUND_INFO, and every other parameter is an
    ''' output. Only exceptions raised inside the state-rules Try block are caught here. A bad index
    ''' or a failed conversion while reading fields propagates to the caller.
    ''' parEffectiveReleaseDate is never assigned in this method; it is only passed to the
    ''' StorageTime call of the chosen state.
    ''' </summary>
    Private Sub GetIMPFindData(parRowCount As Integer, _
                             ByRef parInvoiceNumber As String, _
                             ByRef parImpoundEnd As Date, _
                             ByRef parLicense As String, _
                             ByRef parVIN As String, _
                             ByRef parMake As String, _
                             ByRef parModel As String, _
                             ByRef parColor As String, _
                             ByRef parRO As String, _
                             ByRef parMoney As Double, _
                             ByRef parLienStatus As String, _
                             ByRef parInventoryText As String, _
                             ByRef parStorageLot As String, _
                             ByRef parHold As String, _
                             ByRef parEffectiveReleaseDate As Date, _
                             ByRef parYear As String, _
                             ByRef parVehicleLicYear As String, _
                             ByRef parInvStatus As String, _
                             ByRef parCollections As Double, _
                             ByRef parPayment As Double, _
                             ByRef parLicenseState As String, _
                             ByRef parAmountDue As Single, _
                             ByRef parStorageDays As Single)

        Dim HoursInYard As Double
        Dim TotalTax As Double
        Dim AgencyHourlyRate As Double
        Dim AgencyDailyRate As Double
        Dim TaxRate As Double
        Dim NoStorageLimit As Boolean
        Dim RemoveStorage As Double
        Dim GrandTotal As Double
        Dim PickupMiles As Double
        Dim DropOffMiles As Double
        Dim PickupRate As Double
        Dim DropOffRate As Double
        Dim ImpDateEnd As Date
        Dim AVRReturn As Date
        Dim DateReleased As Date
        Dim DateSold As Date
        Dim HoldTime As Double
        Dim LienStatus As String
        ' Set only in the Catch block; it decides whether parInventoryText gets a day count or
        ' keeps "Unknown".
        Dim StateRulesFailed As Boolean = False

        parInvoiceNumber = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).INVOICE_NUMBER.ToString
        ' ImpDateEnd holds IMPOUND_START despite its name. It is the start time for HoursWorked
        ' and for most StorageTime calls. A column whose string form is empty gets the
        ' #12/31/1899# sentinel, and the status tests below compare against that exact value.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_START.ToString = "" Then
            ImpDateEnd = #12/31/1899#
        Else
            ImpDateEnd = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_START
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_END.ToString = "" Then
            parImpoundEnd = #12/31/1899#
        Else
            ' Formatting to "yyyy/MM/dd HH:mm" and assigning the string back to a Date drops
            ' seconds. For example, 14:35:59 becomes 14:35:00 before it reaches the hours, storage
            ' and lien calculations.
            parImpoundEnd = Format(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_END, "yyyy/MM/dd HH:mm")
        End If

        ' AVRReturn is read only by the WA storage and lien rules.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AVR_RETURNED.ToString = "" Then
            AVRReturn = #12/31/1899#
        Else
            AVRReturn = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AVR_RETURNED
        End If
        ' DateReleased and DateSold feed both the inventory status below and every state's storage
        ' calculation, so the sentinel must stay identical in both places.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).RELEASE_DATE.ToString = "" Then
            DateReleased = #12/31/1899#
        Else
            DateReleased = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).RELEASE_DATE
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AUCTION_DATE.ToString = "" Then
            DateSold = #12/31/1899#
        Else
            DateSold = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AUCTION_DATE
        End If

        ' Rows still in inventory are labelled from which of the release and auction dates are
        ' set. A release date wins over an auction date, so a row with both set reads "IN
        ' INVENTORY WITH RELEASE DATE".
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).REMOVE_INVENTORY = False Then
            If DateReleased = #12/31/1899# And DateSold = #12/31/1899# Then
                parInvStatus = "IN INVENTORY"
            ElseIf DateReleased <> #12/31/1899# Then
                parInvStatus = "IN INVENTORY WITH RELEASE DATE"
            Else
                ' Only an auction date is set here. A future auction still counts as plain
                ' inventory: an auction tomorrow gives "IN INVENTORY", and one earlier than Now
                ' gives "IN INVENTORY WITH AUCTION DATE".
                If DateSold > Now Then
                    parInvStatus = "IN INVENTORY"
                Else
                    parInvStatus = "IN INVENTORY WITH AUCTION DATE"
                End If
            End If
        Else
            ' Removed rows with neither date set are "LOST". A RELEASE_NAME or AUCTION_NAME of "."
            ' is treated as no name and blocks "RELEASED" or "AUCTIONED" respectively. VB's And
            ' evaluates both sides, so the name columns are read even when the date test fails.
            If DateReleased = #12/31/1899# And DateSold = #12/31/1899# Then
                parInvStatus = "LOST"
            ElseIf DateReleased <> #12/31/1899# And DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).RELEASE_NAME <> "." Then
                parInvStatus = "RELEASED"
            ElseIf DateSold < Now And DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AUCTION_NAME <> "." Then
                parInvStatus = "AUCTIONED"
            Else
                parInvStatus = "UNKNOWN"
            End If

        End If

        ' NoStorageLimit is passed only to WA_StorageTime.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).NO_STORAGE_LIMIT = True Then
            NoStorageLimit = True
        Else
            NoStorageLimit = False
        End If

        Dim LicenseState As String
        ' LicenseState defaults to "CA" for the rule calls. The displayed parLicenseState reads
        ' the same column but shows "N/A" when it is blank.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            LicenseState = "CA"
        Else
            LicenseState = (DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_STATE.ToString)
        End If
        ' RemoveStorage is 0 when blank and goes unchanged to every StorageTime call.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).REMOVE_STORAGE.ToString = "" Then
            RemoveStorage = 0
        Else
            RemoveStorage = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).REMOVE_STORAGE
        End If

        ' The display fields from here on share one pattern: a blank column becomes "N/A", and
        ' anything else is copied as its string form.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_VIN.ToString = "" Then
            parVIN = "N/A"
        Else
            parVIN = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_VIN.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_NUMBER.ToString = "" Then
            parLicense = "N/A"
        Else
            parLicense = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_NUMBER.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_STATE.ToString = "" Then
            parLicenseState = "N/A"
        Else
            parLicenseState = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_STATE.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_MAKE.ToString = "" Then
            parMake = "N/A"
        Else
            parMake = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_MAKE.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_MODEL.ToString = "" Then
            parModel = "N/A"
        Else
            parModel = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_MODEL.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_YEAR.ToString = "" Then
            parYear = "N/A"
        Else
            parYear = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_YEAR.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_YEAR.ToString = "" Then
            parVehicleLicYear = "N/A"
        Else
            parVehicleLicYear = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_LICENSE_YEAR.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).STORAGE_LOT.ToString = "" Then
            parStorageLot = "N/A"
        Else
            parStorageLot = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).STORAGE_LOT.ToString
        End If

        ' Hold time has three cases. Blank gives "N/A" and 0. A negative value gives "INDEFINITE"
        ' and -1. Otherwise, for example, 30 gives "30 DAYS" and 30. HoldTime is read later only
        ' by the WA lien rules.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).HOLD_TIME.ToString = "" Then
            parHold = "N/A"
            HoldTime = 0
        ElseIf CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).HOLD_TIME.ToString, Double) < 0 Then
            parHold = "INDEFINITE"
            HoldTime = -1
        Else
            parHold = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).HOLD_TIME.ToString & " DAYS"
            HoldTime = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).HOLD_TIME
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_COLOR.ToString = "" Then
            parColor = "N/A"
        Else
            parColor = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).VEHICLE_COLOR.ToString
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).RO_NAME.ToString = "" Then
            parRO = "N/A"
        Else
            parRO = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).RO_NAME.ToString
        End If

        ' Amounts and rates default to 0 so the lien arithmetic below always has numbers. A blank
        ' TAX_RATE, for instance, removes every tax term from parAmountDue.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TOTAL_CHARGE.ToString = "" Then
            GrandTotal = 0
        Else
            GrandTotal = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TOTAL_CHARGE
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PAYMENTS_TOTAL.ToString = "" Then
            parPayment = 0
        Else
            parPayment = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PAYMENTS_TOTAL
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TOTAL_TAX.ToString = "" Then
            TotalTax = 0.0
        Else
            TotalTax = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TOTAL_TAX
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AGENCY_HOURLY_RATE.ToString = "" Then
            AgencyHourlyRate = 0.0
        Else
            AgencyHourlyRate = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AGENCY_HOURLY_RATE, Double)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AGENCY_DAILY_RATE.ToString = "" Then
            AgencyDailyRate = 0.0
        Else
            AgencyDailyRate = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AGENCY_DAILY_RATE, Double)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TAX_RATE.ToString = "" Then
            TaxRate = 0.0
        Else
            TaxRate = DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).TAX_RATE
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PICKUP_DISTANCE.ToString = "" Then
            ' The string "0" is converted implicitly to the Double 0. Non-blank distances and
            ' rates go through their string form, so a value that cannot be parsed throws here,
            ' outside the Try block.
            PickupMiles = "0"
        Else
            PickupMiles = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PICKUP_DISTANCE.ToString, Double)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).DROP_DISTANCE.ToString = "" Then
            DropOffMiles = "0"
        Else
            DropOffMiles = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).DROP_DISTANCE.ToString, Double)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PICKUP_RATE.ToString = "" Then
            PickupRate = "0"
        Else
            PickupRate = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PICKUP_RATE.ToString, Double)
        End If

        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).DROP_RATE.ToString = "" Then
            DropOffRate = "0"
        Else
            DropOffRate = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).DROP_RATE.ToString, Double)
        End If

        ' Hours between IMPOUND_START and the minute-truncated IMPOUND_END, with AGENCY_FLAT
        ' passed along. The result is used only for the hourly charge and its tax in parAmountDue.
        HoursInYard = TowAdminWA.HoursWorked(ImpDateEnd, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AGENCY_FLAT)

        Try
            ' Each branch sets parStorageDays and parLienStatus from the rules for StateName. Only
            ' CA and IN consult a separate lien table, and only when it has a row for this
            ' invoice.
            Select Case StateName
                Case "CA"
                    ' Single quotes in the invoice number are doubled so the DataTable filter
                    ' expression stays valid. The Length > 0 test guards every later (0) index.
                    ' The same Select is re-run for each column read, and only the first matching
                    ' row is used.
                    If DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'").Length > 0 Then

                        ' For Santa Cruz the storage start is the minute-truncated IMPOUND_END
                        ' (parImpoundEnd). Other CA counties use IMPOUND_START (ImpDateEnd).
                        If CountyName = "SANTA CRUZ" Then
                            parStorageDays = TowAdminWA.CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT"), RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        Else
                            parStorageDays = TowAdminWA.CA_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT"), RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        End If
                        ' CA_LienStatus returns a value that is passed through CInt below. A
                        ' non-numeric result throws there and is handled by the Catch block,
                        ' leaving parLienStatus unset by this branch.
                        LienStatus = TowAdminWA.CA_LienStatus(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString,
                    parInvoiceNumber, DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_INF1126_PRINT"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_INF1126_RETURN"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_STOP"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_LSU_CONTACTED"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_STOP_CLEARED"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_DMV_RECORD"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_REG6xx_PRINT"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_LIEN_SALE_APPROVED"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_LSA_DATE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_ADVERTISE_DATE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION_DATE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_COURT_ACTION_FILED"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_COURT_FILE_DATE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPPOSITION_CLEARED"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_DATE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_RELEASE"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_COURT"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_CVC22851"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_REQUEST_LS"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_REQUEST_LS_DATE"), DateSold)
                        parLienStatus = TowAdminWA.CA_LienStatusText(CInt(LienStatus), 1, DateSold, DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_REG6xx_PRINT"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_DMV_RECORD"), DS_Lien_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("CA_OPP_CLEAR_DATE"))
                    Else
                        If CountyName = "SANTA CRUZ" Then
                            ' With no CA lien row, #1/1/1900# stands in for the print date, and
                            ' the lien status is reported as "*Unknown".
                            parStorageDays = TowAdminWA.CA_StorageTime(parInvoiceNumber, parImpoundEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, #1/1/1900#, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        Else
                            parStorageDays = TowAdminWA.CA_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, #1/1/1900#, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        End If
                        parLienStatus = "*Unknown"
                    End If
                Case "FL"
                    ' FL and TX never read a lien table, so their lien status is always
                    ' "*Unknown". Only the storage days depend on the row.
                    parStorageDays = TowAdminWA.FL_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"
                Case "IN"
                    ' IN has the same shape as CA: storage days are computed either way, and lien
                    ' status comes from tbl_LIEN_IN only when a row for the invoice exists.
                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'").Length > 0 Then
                        parStorageDays = TowAdminWA.IN_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        ' Unlike the other calls, this one passes the raw IMPOUND_END,
                        ' AUCTION_DATE and other row columns, not the sentinel-filled locals.
                        LienStatus = TowAdminWA.IN_LienStatus(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_END,
                                DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AUCTION_DATE,
                                 DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).AUCTION_ADVERTISED,
                                 DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).JUNK,
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_BMV_OWNER_INFO_DATE"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_BMV_RESPONSE_DATE"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_OWNER_NOTIFY_DATE"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_AUCTION_NOTIFY_DATE"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_NO_IN_RECORD"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_SEARCH_OTHER_DATE"),
                                 DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_NO_OTHER_RECORD"))
                        ' The lien status text takes the minute-truncated impound end and the
                        ' sentinel-filled DateSold, while the status code above took the raw
                        ' columns.
                        parLienStatus = TowAdminWA.IN_LienStatusText(CInt(LienStatus), 1, parImpoundEnd, DateSold, DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_BMV_OWNER_INFO_DATE"), DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & parInvoiceNumber.Replace("'", "''") & "'")(0).Item("IN_OWNER_NOTIFY_DATE"))
                    Else
                        parStorageDays = TowAdminWA.IN_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                        parLienStatus = "*Unknown"
                    End If
                Case "TX"
                    parStorageDays = TowAdminWA.TX_StorageTime(parInvoiceNumber, ImpDateEnd, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).SALVAGE_VALUE.ToString, RemoveStorage, DateReleased, DateSold, LicenseState, True, parEffectiveReleaseDate)
                    parLienStatus = "*Unknown"
                Case "WA"
                    ' WA storage uses the impound end, the AVR return date and NoStorageLimit
                    ' instead of salvage value and license state.
                    parStorageDays = TowAdminWA.WA_StorageTime(parInvoiceNumber, parImpoundEnd, AVRReturn, RemoveStorage, DateReleased, DateSold, NoStorageLimit, True, parEffectiveReleaseDate)
                    ' The WA status code combines HoldTime (-1 when indefinite), the print flags
                    ' and the dates. It also takes an abandonment date derived from the impound
                    ' end, HoldTime and PAYMENT_DEPOSIT, plus an in-inventory flag that is the
                    ' negation of REMOVE_INVENTORY.
                    parLienStatus = TowAdminWA.WA_LienStatusText(TowAdminWA.WA_LienStatus(HoldTime,
            DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PRINT_NOI,
            DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PRINT_AVR,
            DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PRINT_NOCAS,
            DateReleased,
            DateSold,
            AVRReturn,
            TowAdminWA.WA_AbandonedDate(parImpoundEnd, HoldTime, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PAYMENT_DEPOSIT),
            DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).PAYMENT_DEPOSIT,
            Not DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).REMOVE_INVENTORY), 1)
                Case Else
                    ' Any other state, including a blank StateName, uses the default rules. Its
                    ' lien status code takes no inputs from the row.
                    parStorageDays = TowAdminWA.Default_StorageTime(parInvoiceNumber, parImpoundEnd, RemoveStorage, DateReleased, DateSold, True, parEffectiveReleaseDate)
                    parLienStatus = TowAdminWA.Default_LienStatusText(TowAdminWA.Default_LienStatus(), 1)
            End Select
        Catch ex As Exception
            ' The label names FillIMPFindView, not this method. The three appended lines are
            ' written out together by LogGSB.
            AppendSB(Me.Name.ToString & ": FillIMPFindView (2)")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' parStorageDays and parLienStatus keep whatever was assigned before the exception, or
            ' the caller's values if nothing was assigned. parAmountDue below is still computed
            ' from that parStorageDays.
            parInventoryText = "Unknown"
            StateRulesFailed = True
        End Try

        If Not StateRulesFailed Then
            ' For example, 12 storage days gives "12 Days".
            parInventoryText = parStorageDays.ToString & " Days"
        End If

        ' The lien amount from AmountOfLien is topped up with tax at TaxRate percent on the
        ' hourly, storage and mileage charges. StorageDue is called twice with the same arguments.
        ' Example: a rate of 50 for 2 hours gives 100 plus 8 at TaxRate 8. Mileage of 10 miles at
        ' 3 and 5 miles at 2 gives 40 plus 3.2. The Double total is narrowed to the Single
        ' parAmountDue.
        parAmountDue = TowAdminWA.AmountOfLien(GrandTotal, TotalTax, (AgencyHourlyRate * HoursInYard), TowAdminWA.StorageDue(parStorageDays, AgencyDailyRate, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_END), (PickupMiles * PickupRate) + (DropOffMiles * DropOffRate), TaxRate) + (AgencyHourlyRate * HoursInYard * (TaxRate / 100)) + (TowAdminWA.StorageDue(parStorageDays, AgencyDailyRate, DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).IMPOUND_END) * (TaxRate / 100)) + ((PickupMiles * PickupRate) + (DropOffMiles * DropOffRate)) * (TaxRate / 100)
        ' Collections default to 0 so BalanceDue always receives a number.
        If DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).COLLECTIONS.ToString = "" Then
            parCollections = 0
        Else
            parCollections = CType(DS_IMP_Find_Results1.qry_IMPOUND_INFO.Item(parRowCount).COLLECTIONS, Double)
        End If

        ' The balance is derived from the amount due, payments and collections. parMoney is the
        ' last output set, after parAmountDue and parCollections, which it depends on.
        parMoney = TowAdminWA.BalanceDue(parAmountDue, parPayment, parCollections)

    End Sub

End Class
