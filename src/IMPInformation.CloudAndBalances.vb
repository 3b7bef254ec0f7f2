' Handles two jobs for the impound information form: posting a vehicle auction to a cloud web
' service, and computing the money figures shown in the form's header. UploadAuctionVehicle first
' checks that a portal address can be obtained and then validates the vehicle fields locally. Only
' then does it call the legacy add-vehicle service, turn its result codes into user messages and
' return the raw response. CalcBalanceDue and CalcChargesDue both read the first row of the
' impound table and the first row of the calculation query, and both use HoursWorked for the labor
' portion. Only the balance path adds state-specific storage days, tax, lien and payments, so both
' depend on the form's datasets already being filled for the current invoice.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports System.Xml.Serialization
Imports WordToTowAdminCOMInterop
Imports JRO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Text
Imports System.Data.SqlClient

Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

#Region "Local Variables"
#End Region
#Region "Cloud code"
    ''' <summary>
    ''' Posts one auction vehicle and returns the service's response text. The result stays empty
    ''' when no portal is found or local validation fails, because the service is not called in
    ''' those cases.
    ''' </summary>
    Private Function UploadAuctionVehicle(ByVal parInvoiceNumber As String,
                                          ByVal parVehicleVIN As String,
                                          ByVal parVehicleMake As String,
                                          ByVal parVehicleModel As String,
                                          ByVal parVehicleYear As String,
                                          ByVal parVehicleLicenseNumber As String,
                                          ByVal parAuctionDateTime As DateTime,
                                          ByVal parAuctionId As String) As String
        ' Progress and diagnostic lines go through AppendSB. In this method LogGSB is called only
        ' on the failure paths, so a successful upload adds lines without flushing them here.
        AppendSB("Begin Upload to auctioncloud.example")
        Dim lclConnectionFound As Boolean = False

        Dim lclResponse As String = ""

        AppendSB("Verifying Internet Connection...")
        ' Advances the shared splash progress value by 20 on every call, whatever the outcome.
        SplashProgress = SplashProgress + 20

        Dim lclAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices
        ' An empty portal string is the only connectivity test here: empty means no connection,
        ' and anything else lets the upload proceed.
        Dim lclPortal As String = lclAzureServices.GetPortal()
        If lclPortal = "" Then
            lclConnectionFound = False
        Else
            lclConnectionFound = True
        End If

        If lclConnectionFound = True Then
            Dim lclValidationMessage As New StringBuilder
            ' The header is placed at position 0 and each failed rule appends its own reason, so
            ' several failures read as one message, e.g. "Validation failed, reason(s): Vehicle
            ' Make is required; Year is invalid (use four or two digit year);".
            lclValidationMessage.Insert(0, "Validation failed, reason(s):")
            Dim lclValidationPass As Boolean = True

            ' A VIN of "." or blank is replaced with "UNKNOWN" rather than rejected, so a vehicle
            ' without a VIN can still be posted. Only a VIN longer than 17 characters fails, and
            ' "." is treated as blank for make and model as well.
            If (parVehicleVIN = "." Or parVehicleVIN = "") Then
                parVehicleVIN = "UNKNOWN"
            ElseIf parVehicleVIN.Length > 17 Then
                lclValidationPass = False
                lclValidationMessage.Append(" VIN is too long;")
            End If

            If (parVehicleMake = "." Or parVehicleMake = "") Then
                lclValidationPass = False
                lclValidationMessage.Append(" Vehicle Make is required;")
            End If

            If (parVehicleModel = "." Or parVehicleModel = "") Then
                lclValidationPass = False
                lclValidationMessage.Append(" Vehicle Model is required;")
            End If

            ' Only the length is checked. "1998" and "98" pass and "199" fails, but any two- or
            ' four-character text also passes.
            If Not parVehicleYear.Length = 4 Then
                If Not parVehicleYear.Length = 2 Then
                    lclValidationPass = False
                    lclValidationMessage.Append(" Year is invalid (use four or two digit year);")
                End If
            End If

            If lclValidationPass = True Then
                ' The auction date goes in as separate component strings built with
                ' Integer.ToString, so there is no zero padding: 3:05 PM becomes Hour "15" and
                ' Minute "5". The fourth argument is always an empty string.
                lclResponse = lclAzureServices.Auction_AddVehicle_Legacy(parVehicleMake,
                                                                         parVehicleModel,
                                                                         parVehicleLicenseNumber,
                                                                         "",
                                                                         parVehicleVIN,
                                                                         parVehicleYear,
                                                                         parAuctionDateTime.Year.ToString(),
                                                                         parAuctionDateTime.Month.ToString(),
                                                                         parAuctionDateTime.Day.ToString(),
                                                                         parAuctionDateTime.Hour.ToString(),
                                                                         parAuctionDateTime.Minute.ToString(),
                                                                         parAuctionId)

                ' Empty, "0" and the all-zero GUID text (bare or wrapped in quotes) are grouped as
                ' "service did not run". The codes -1 to -4 each get their own message, and any
                ' other response is treated as success. Option Strict Off is what allows string
                ' and numeric Case values to sit side by side.
                Select Case lclResponse
                    Case "0", 0, "", "00000000-0000-0000-0000-000000000000", """00000000-0000-0000-0000-000000000000"""
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (0)")
                        LogGSB()
                        ' ProcessingPause is raised for the life of each modal message box and
                        ' cleared right after it. Keep the two assignments paired on every branch,
                        ' or the flag stays set.
                        ProcessingPause = True
                        MsgBox("The cloud integration web service was unable to execute. Please contact TALVETIA if this problem persists.",
                               MsgBoxStyle.OkOnly,
                               "Post Auction to the Cloud")
                        ProcessingPause = False
                    Case "-1", -1
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-1)")
                        LogGSB()
                        ProcessingPause = True
                        MsgBox("The cloud integration web service was unable to validate the information submitted. Please verify the vehicle VIN, Make, Model and Year.",
                               MsgBoxStyle.OkOnly,
                               "Post Auction to the Cloud")
                        ProcessingPause = False
                    Case "-2", -2
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-2)")
                        LogGSB()
                        ProcessingPause = True
                        MsgBox("The cloud integration web service was unable to validate your credentials. Please contact TALVETIA if this problem persists.",
                               MsgBoxStyle.OkOnly,
                               "Post Auction to the Cloud")
                        ProcessingPause = False
                    Case "-3", -3
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-1)")
                        LogGSB()
                        ProcessingPause = True
                        MsgBox("The cloud integration web service was unable to update the database. Please contact TALVETIA if this problem persists.",
                               MsgBoxStyle.OkOnly,
                               "Post Auction to the Cloud")
                        ProcessingPause = False
                    Case "-4", -4
                        AppendSB(Me.Name.ToString & ": UploadAuctionVehicle (-3)")
                        LogGSB()
                        ProcessingPause = True
                        MsgBox("The cloud integration web service executed, but was unable to verify the update. Please contact TALVETIA if this problem persists.",
                               MsgBoxStyle.OkOnly,
                               "Post Auction to the Cloud")
                        ProcessingPause = False
                    ' Any response not matched above counts as a successful upload and is returned
                    ' unchanged to the caller.
                    Case Else
                        ' The Try covers only the success log line. The Catch logs the message and
                        ' stack, tells the user the upload worked but the history may be missing,
                        ' and rethrows nothing, so the response is still returned.
                        Try
                            AppendSB("This vehicle auction was successfully uploaded to the cloud!")
                        Catch ex As Exception
                            AppendSB(Me.Name.ToString & ": UploadAuctionVehicle")
                            AppendSB("Message: " & ex.Message)
                            AppendSB("Stack: " & ex.StackTrace)
                            LogGSB()
                            ProcessingPause = True
                            SplashPause = True
                            MsgBox("Upload was successful, but an error has been detected and the upload history may not have been recorded: " & vbNewLine & vbNewLine & ex.Message & vbNewLine & ex.StackTrace, _
                                   MsgBoxStyle.OkOnly, _
                                   Me.Text.ToString & " Error")
                            SplashPause = False
                            ProcessingPause = False
                        End Try

                End Select

            Else
                ' do not even attempt the upload - it simply will not work.
                ProcessingPause = True
                ' The service is never called on this path. The user sees the accumulated reasons,
                ' and the method returns an empty response, just as it does when no connection is
                ' found.
                MsgBox(lclValidationMessage.ToString)
                ProcessingPause = False
            End If

        Else
            lclConnectionFound = False
            ProcessingPause = True
            ' Reached when GetPortal returned an empty string; the user is told to check the
            ' connection and the method returns an empty response.
            MsgBox("The Tow Administrator was unable to upload this auction to the cloud. Please check your Internet connection and try again later.", _
                   MsgBoxStyle.OkOnly, _
                   "Post Auction to the Cloud")
            ProcessingPause = False

        End If

        ' Callers receive the raw service text, for example "-2" after a credential failure, so
        ' they can branch on it themselves.
        Return lclResponse
    End Function
#End Region

    ''' <summary>
    ''' Recomputes tax, lien amount and balance for the loaded impound, updating the lien label as a
    ''' side effect. The work is done in Single and widened to Double on return. With no impound row
    ''' the label is left untouched and 0 is returned.
    ''' </summary>
    Friend Function CalcBalanceDue() As Double
        Dim lclBalanceDue As Single
        ' here we need to keep the top header information, as well as the balance due up to date
        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
            Dim lclHrsWorked As Single
            ' Rates, distances and collections come from the first impound row only; the form is
            ' expected to hold a single impound at a time.
            Dim lclHourlyRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_HOURLY_RATE, Single)
            Dim lclDailyRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_DAILY_RATE, Single)
            Dim lclTotalCharge As Single
            Dim lclTotalTax As Single
            Dim lclTaxRate As Single = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).TAX_RATE
            Dim lclDropRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_RATE, Single)
            Dim lclDropDistance As Single = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_DISTANCE
            Dim lclPickupRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_RATE, Single)
            Dim lclPickupDistance As Single = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_DISTANCE
            Dim lclPaymentsTotal As Single
            Dim lclCollections As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).COLLECTIONS, Single)
            Dim lclAmountOfLien As Single
            ' If the calculation query has no row, prior tax, charges and payments count as zero.
            ' The result then reflects only the labor, storage and mileage computed here.
            If Me.BindingContext(DS_qry_IMPOUND_INFO_CALC1, "qry_IMPOUND_INFO_CALC").Count > 0 Then
                lclTotalTax = DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).TOTAL_TAX
                lclTotalCharge = DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).TOTAL_CHARGE
                lclPaymentsTotal = CType(DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).PAYMENTS_TOTAL, Single)
            Else
                lclTotalTax = 0
                lclTotalCharge = 0
                lclPaymentsTotal = 0
            End If

            ' Calculate Impound Daily Charges
            ' (BR-IMP-009) (1/4) Day - 1 hour and under
            lclHrsWorked = HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, _
                                       DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END, _
                                       lclAgencyFlat)

            Dim lclTaxDue As Single
            Dim lclStorageDays As Single
            ' Storage days come from a state-specific routine picked by StateName. Every branch
            ' passes the invoice criteria, the removal, release and auction fields, and the same
            ' trailing True and FooBarDate arguments; what varies is the date and the extra
            ' fields.
            Select Case StateName
                Case "CA"
                    ' Apostrophes are doubled so an invoice such as O'NEIL becomes O''NEIL inside
                    ' the quoted filter literal. Without this the filter expression would end
                    ' early and be malformed.
                    Dim lclFoundCount As Integer = DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'").Length
                    ' When a California lien row exists, its CA_INF1126_PRINT date is passed.
                    ' Otherwise the branches below pass the fixed #1/1/1901# literal in that
                    ' position.
                    If lclFoundCount > 0 Then
                        ' Santa Cruz county passes IMPOUND_END as the date argument, while other
                        ' California counties pass IMPOUND_START. The same split is repeated in
                        ' the no-lien branch.
                        If CountyName = "SANTA CRUZ" Then
                            ' The filter is run again to read the print date. Index (0) cannot be
                            ' out of range here, because lclFoundCount was above zero for the same
                            ' filter.
                            lclStorageDays = CA_StorageTime(IMPSQLCriteria,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END,
                                                            CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                            CType(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")(0)("CA_INF1126_PRINT"), DateTime),
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                            True, FooBarDate)
                        Else
                            lclStorageDays = CA_StorageTime(IMPSQLCriteria,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                            CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                            CType(DS_tbl_LIEN_CA1.Tables("tbl_LIEN_CA").Select("CA_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'")(0)("CA_INF1126_PRINT"), DateTime),
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                            True, FooBarDate)
                        End If
                    Else
                        If CountyName = "SANTA CRUZ" Then
                            lclStorageDays = CA_StorageTime(IMPSQLCriteria,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END,
                                                            CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                            #1/1/1901#,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                            True, FooBarDate)
                        Else
                            lclStorageDays = CA_StorageTime(IMPSQLCriteria,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                            CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                            #1/1/1901#,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                            DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                            True, FooBarDate)
                        End If
                    End If
                Case "FL"
                    lclStorageDays = FL_StorageTime(IMPSQLCriteria,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                    CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                    True, FooBarDate)
                Case "IN"
                    If DS_tbl_LIEN_IN1.Tables("tbl_LIEN_IN").Select("IN_INVOICE_NUMBER = '" & Replace(IMPSQLCriteria, "'", "''") & "'").Length > 0 Then
                        lclStorageDays = IN_StorageTime(IMPSQLCriteria,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                        CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                        True, FooBarDate)
                    Else
                        lclStorageDays = IN_StorageTime(IMPSQLCriteria,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                        CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                        DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                        True, FooBarDate)
                    End If
                Case "TX"
                    lclStorageDays = TX_StorageTime(IMPSQLCriteria,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START,
                                                    CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).SALVAGE_VALUE, Double),
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                                                    True, FooBarDate)
                Case "WA"
                    ' Washington takes a different argument set: IMPOUND_END, AVR_RETURNED and
                    ' NO_STORAGE_LIMIT, with no salvage value or license state.
                    lclStorageDays = WA_StorageTime(IMPSQLCriteria,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AVR_RETURNED,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).NO_STORAGE_LIMIT,
                                                    True, FooBarDate)
                Case Else
                    ' Any state not listed uses the default routine. It is given IMPOUND_END and
                    ' no salvage value or license state.
                    lclStorageDays = Default_StorageTime(IMPSQLCriteria,
                                                         DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END,
                                                         DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).REMOVE_STORAGE,
                                                         DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).RELEASE_DATE,
                                                         DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AUCTION_DATE,
                                                         True, FooBarDate)
            End Select
            ' Tax builds on prior tax from the query plus tax on labor. For example, prior tax 5,
            ' hourly rate 80, 2 hours and a rate of 8 give 5 + 160 × 0.08 = 17.8.
            lclTaxDue = lclTotalTax + lclHourlyRate * lclHrsWorked * (lclTaxRate / 100)
            ' Adds tax on storage. StorageDue is called again with the same arguments when the
            ' lien is computed below.
            lclTaxDue = lclTaxDue + StorageDue(lclStorageDays, lclDailyRate, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END) * (lclTaxRate / 100)
            ' Adds tax on mileage charges. For example, pickup 3 × 10 plus drop 2 × 5 = 40, which
            ' at 8 percent adds 3.2.
            lclTaxDue += (lclPickupRate * lclPickupDistance + lclDropRate * lclDropDistance) * (lclTaxRate / 100)
            ' AmountOfLien receives each component separately: query charges, total tax, labor,
            ' storage, mileage and the tax rate.
            lclAmountOfLien = AmountOfLien(lclTotalCharge, lclTaxDue, lclHourlyRate * lclHrsWorked, StorageDue(lclStorageDays, lclDailyRate, DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END), lclPickupRate * lclPickupDistance + lclDropRate * lclDropDistance, lclTaxRate)
            ' The label shows the lien with tax removed; for example, a lien of 540.5 and tax of
            ' 40.5 display as "500". Under Option Strict Off the Single converts implicitly to
            ' text with default formatting and no currency symbol.
            IMPlblLienAmount.Text = lclAmountOfLien - lclTaxDue
            ' BalanceDue combines the lien with payments and collections. This value is what the
            ' method returns.
            lclBalanceDue = BalanceDue(lclAmountOfLien, lclPaymentsTotal, lclCollections)
        End If
        ' I realize this could be better - but it guarantees we don't make a mistake when updating the balance due on the screen
        Return lclBalanceDue
    End Function

    ''' <summary>
    ''' Returns pre-tax charges: query charges plus labor plus pickup and drop mileage. Storage and
    ''' tax are not included, and the result is 0 when no impound row is loaded.
    ''' </summary>
    Friend Function CalcChargesDue() As Double
        ' here we need to keep the top header information, as well as the balance due up to date
        If Me.BindingContext(DS_tbl_IMPOUNDS1, "tbl_IMPOUNDS").Count > 0 Then
            Dim lclHrsWorked As Single
            Dim lclHourlyRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).AGENCY_HOURLY_RATE, Single)
            Dim lclTotalCharge As Single
            Dim lclDropRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_RATE, Single)
            Dim lclDropDistance As Single = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).DROP_DISTANCE
            Dim lclPickupRate As Single = CType(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_RATE, Single)
            Dim lclPickupDistance As Single = DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).PICKUP_DISTANCE
            If Me.BindingContext(DS_qry_IMPOUND_INFO_CALC1, "qry_IMPOUND_INFO_CALC").Count > 0 Then
                lclTotalCharge = DS_qry_IMPOUND_INFO_CALC1.qry_IMPOUND_INFO_CALC(0).TOTAL_CHARGE
            Else
                lclTotalCharge = 0
            End If

            ' Calculate Impound Daily Charges
            ' (BR-IMP-009) (1/4) Day - 1 hour and under
            lclHrsWorked = HoursWorked(DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_START, _
                                       DS_tbl_IMPOUNDS1.tbl_IMPOUNDS(0).IMPOUND_END, _
                                       lclAgencyFlat)

            ' For example, query charges 100, hourly rate 80 for 1.5 hours, pickup 3 × 10 and drop
            ' 2 × 5 give 100 + 120 + 30 + 10 = 260.
            Return lclTotalCharge + lclHourlyRate * lclHrsWorked + lclPickupRate * lclPickupDistance + lclDropRate * lclDropDistance
        Else
            ' No impound row is loaded, so there are no charges to report.
            Return 0
        End If
    End Function

End Class
