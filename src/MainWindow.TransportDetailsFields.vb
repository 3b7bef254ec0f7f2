' Declares the controls for the main form's transport-record view: labels whose names end in Data,
' caption labels, link labels named for billing, payments, charges and rates, and buttons for
' record navigation and deletion. Every field is Friend and WithEvents, so each stays Nothing
' until a control is assigned. Any MainWindow method with a Handles clause on one of these fields
' is attached to whichever control the field currently holds.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Data-suffixed labels pair by name with captions such as TRNlblBalanceDue; until a control is
    ''' assigned the field is Nothing, so setting its Text throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents TRNlblDropDistData As Label
    Friend WithEvents TRNlblPickupRateData As Label
    Friend WithEvents TRNlblPickupDistData As Label
    Friend WithEvents TRNlblDropZipData As Label
    Friend WithEvents TRNlblDropStateData As Label
    Friend WithEvents TRNlblPickupZipData As Label
    Friend WithEvents TRNlblPickupStateData As Label
    ''' <summary>
    ''' A LinkLabel raises LinkClicked, which a Handles clause on this WithEvents field can catch
    ''' without AddHandler.
    ''' </summary>
    Friend WithEvents TRNDrivingDirections As LinkLabel
    Friend WithEvents TRNlblDispatchDistance As Label
    Friend WithEvents TRNlblExtraMilesData As Label
    Friend WithEvents TRNlblTotalDistanceData As Label
    Friend WithEvents TRNlblDropCityData As Label
    Friend WithEvents TRNlblDropAddressData As Label
    Friend WithEvents TRNlblDropLocationData As Label
    Friend WithEvents TRNlblPickupCityData As Label
    Friend WithEvents TRNlblPickupAddressData As Label
    Friend WithEvents TRNlblPickupLocationData As Label
    Friend WithEvents TRNlblContactPhoneData As Label
    Friend WithEvents TRNlblContactNameData As Label
    Friend WithEvents TRNDispatchInformation As LinkLabel
    Friend WithEvents TRNlblBalanceDueData As Label
    Friend WithEvents TRNlblBillingPOData As Label
    Friend WithEvents TRNlblBillingNameData As Label
    Friend WithEvents TRNlblTotalPaymentsData As Label
    Friend WithEvents TRNlblNetChargeData As Label
    Friend WithEvents TRNlblTaxChargedData As Label
    Friend WithEvents TRNlblTaxRateData As Label
    Friend WithEvents TRNlblMileageData As Label
    Friend WithEvents TRNlblMileageRateData As Label
    Friend WithEvents TRNlblBaseChargeData As Label
    Friend WithEvents TRNlblVehicleInfoModel As Label
    Friend WithEvents TRNlblVehicleInfoMake As Label
    Friend WithEvents TRNlblVehicleInfoYear As Label
    Friend WithEvents TRNlblVehicleInfoLicense As Label
    Friend WithEvents TRNlblVehicleInfoVIN As Label
    Friend WithEvents TRNlblTruckData As Label
    Friend WithEvents TRNlblDriverData As Label
    Friend WithEvents TRNlblTimeWorkedData As Label
    Friend WithEvents TRNlblTowEndData As Label
    Friend WithEvents TRNlblTowStartData As Label
    Friend WithEvents TRNlblInvoiceNumberData As Label
    Friend WithEvents TRNlblBalanceDue As Label
    Friend WithEvents TRNlblQueryType As Label
    Friend WithEvents TRNlblCurrentQuery As Label
    Friend WithEvents TRNMiscInformation As LinkLabel
    Friend WithEvents TRNlblTaxText As Label
    Friend WithEvents TRNlblNavLocation As Label
    ''' <summary>
    ''' Declaring the navigation buttons WithEvents lets Click handlers bind through the field name.
    ''' </summary>
    Friend WithEvents TRNbtnNavFirst As Button
    Friend WithEvents TRNbtnNavPrev As Button
    Friend WithEvents TRNbtnNavNext As Button
    Friend WithEvents TRNbtnLast As Button
    ''' <summary>
    ''' Assigning a new button to this field detaches Handles-bound handlers from the old one and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents TRNbtnDelete As Button
    Friend WithEvents TRNlblBilling As Label
    Friend WithEvents TRNBilling As LinkLabel
    Friend WithEvents TRNlblTotalPayments As Label
    Friend WithEvents TRNPayments As LinkLabel
    Friend WithEvents TRNlblTax As Label
    Friend WithEvents TRNlblNetCharge As Label
    Friend WithEvents TRNCharges As LinkLabel
    Friend WithEvents TRNlblMileageRate As Label
    Friend WithEvents TRNMileageRate As LinkLabel
    Friend WithEvents TRNlblBase As Label
    Friend WithEvents TRNBaseRate As LinkLabel
    ''' <summary>
    ''' Caption label for the vehicle VIN, license, year, make and model fields declared above.
    ''' </summary>
    Friend WithEvents TRNlblVehicleInfo As Label
End Class
