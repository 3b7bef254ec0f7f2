''' <summary>
''' Holds plain data records. One wide dispatch row combines call, logistics, timing and TA_DSP
''' values, a small class pairs a dispatch number with a last-updated date, and further rows
''' describe drivers, trucks and GPS devices. Every class has only auto-implemented properties, so
''' there is no validation or required call order. When a property is unset, numbers read as zero,
''' Booleans as False, Strings as Nothing and non-nullable Dates as Date.MinValue.
''' </summary>
Public Class TDSyncDispatch_1212
    Public Property CALL_ID As Integer
    Public Property CALL_USERID As Guid
    ''' <summary>
    ''' These Date properties are not nullable, so a missing time cannot be told apart from
    ''' Date.MinValue.
    ''' </summary>
    Public Property CALL_CREATE_TIME As Date
    Public Property CALL_TOWCO_ID As Integer
    Public Property CALL_TOWCO_TIME As Date
    Public Property CALL_BUSINESS_ID As Integer
    Public Property CALL_BUSINESS_TIME As Date
    Public Property CALL_AGENCY_ID As Integer
    Public Property CALL_LOCATION_ID As Integer
    ''' <summary>
    ''' This is a String, while DRIVER_ID in TDSyncDrivers_1212 is an Integer, so comparing the two
    ''' needs a conversion; the same holds for CALL_TRUCK_ID and TRUCK_ID.
    ''' </summary>
    Public Property CALL_DRIVER_ID As String
    Public Property CALL_TRUCK_ID As String
    Public Property CALL_COMPLETE As Boolean
    Public Property CALL_INVENTORY As Boolean
    Public Property CALL_INVENTORY_ID As Integer
    Public Property CALL_INTERNAL_COMMENTS As String
    Public Property CALL_BILLING_COMMENTS As String
    Public Property CALL_BILLING_PO_NUMBER As String
    Public Property CALL_CANCELLED As Boolean

    Public Property LOGISTICS_ID As Integer
    Public Property LOGISTICS_CALL_ID As Integer
    Public Property LOGISTICS_TOWCOCALL_NUMBER As String
    Public Property LOGISTICS_REQUESTED_TIME As Date
    Public Property LOGISTICS_CONTACT_NAME As String
    Public Property LOGISTICS_CONTACT_PHONE As String
    Public Property LOGISTICS_PICKUP_LOCATION As String
    Public Property LOGISTICS_PICKUP_ADDRESS As String
    Public Property LOGISTICS_PICKUP_CITY As String
    Public Property LOGISTICS_PICKUP_STATE As String
    Public Property LOGISTICS_PICKUP_ZIP As String
    Public Property LOGISTICS_DROP_LOCATION As String
    Public Property LOGISTICS_DROP_ADDRESS As String
    Public Property LOGISTICS_DROP_CITY As String
    Public Property LOGISTICS_DROP_STATE As String
    Public Property LOGISTICS_DROP_ZIP As String
    Public Property LOGISTICS_ACCT_REFERENCE As String
    Public Property LOGISTICS_DEPT_RECORD As String

    Public Property LOGISTICS_REASON_CODE As String
    Public Property LOGISTICS_PD_CODE As String
    Public Property LOGISTICS_ZONE_NUMBER As String
    ''' <summary>
    ''' A missing odometer reading is Nothing rather than 0, and reading .Value while it is Nothing
    ''' throws InvalidOperationException.
    ''' </summary>
    Public Property LOGISTICS_ODOMETER_START As Nullable(Of Single)
    Public Property LOGISTICS_ODOMETER_END As Nullable(Of Single)
    Public Property LOGISTICS_VEHICLE_ODOMETER As Nullable(Of Single)
    ''' <summary>
    ''' Unlike LOGISTICS_LICENSE_YEAR, this is a plain Integer, so an unknown year reads as 0.
    ''' </summary>
    Public Property LOGISTICS_VEHICLE_YEAR As Integer
    Public Property LOGISTICS_VEHICLE_MAKE As String
    Public Property LOGISTICS_VEHICLE_MODEL As String
    Public Property LOGISTICS_VEHICLE_BODY As String
    Public Property LOGISTICS_VEHICLE_COLOR As String
    Public Property LOGISTICS_VEHICLE_VIN As String
    Public Property LOGISTICS_LICENSE_NUMBER As String
    Public Property LOGISTICS_LICENSE_STATE As String
    Public Property LOGISTICS_LICENSE_YEAR As Nullable(Of Integer)
    Public Property LOGISTICS_LICENSE_TYPE As String
    Public Property LOGISTICS_DRIVER_NUMBER As String
    Public Property LOGISTICS_DRIVER_STATE As String
    Public Property LOGISTICS_KEYS As Boolean
    Public Property LOGISTICS_CONDITION As String
    ''' <summary>
    ''' These two properties have the same names and types as those in TDSyncParams_1212, so their
    ''' values assign across without conversion.
    ''' </summary>
    Public Property CALL_DSP_NUMBER As String
    Public Property CALL_LAST_UPDATED As Date

    ''' <summary>
    ''' Nothing here means the time was not recorded.
    ''' </summary>
    Public Property ARRIVAL_TIME As Nullable(Of Date)
    Public Property DEPARTURE_TIME As Nullable(Of Date)
    Public Property DISPATCH_TIME As Nullable(Of Date)
    Public Property DROP_TIME As Nullable(Of Date)

    Public Property TA_DSP_ID As Integer
    Public Property TA_DSP_CALL_ID As Integer
    Public Property TA_DSP_CALL_NUMBER As String
    Public Property TA_DSP_BILLING_NAME As String
    Public Property TA_DSP_COMPANY_NAME As String
    Public Property TA_DSP_CURRENT_STATUS As String
    ''' <summary>
    ''' In Visual Basic, Single combined with Decimal yields Single, so distance times rate loses
    ''' Decimal exactness unless the distance is converted with CDec first; TA_DSP_TAX_RATE and
    ''' TA_DSP_BASE_RATE are Single too.
    ''' </summary>
    Public Property TA_DSP_DROP_DISTANCE As Single
    Public Property TA_DSP_DROP_RATE As Decimal
    Public Property TA_DSP_EXTRA_MILES As Single
    Public Property TA_DSP_EXTRA_MILES_RATE As Decimal
    Public Property TA_DSP_PICKUP_DISTANCE As Single
    Public Property TA_DSP_PICKUP_RATE As Decimal
    Public Property TA_DSP_TAX_RATE As Single
    Public Property TA_DSP_TOTAL_DISTANCE As Single
    Public Property TA_DSP_BASE_RATE As Single
    Public Property TA_DSP_TOW_METHOD As String
End Class

''' <summary>
''' Carries only a dispatch number and a last-updated date, matching the same-named dispatch
''' properties.
''' </summary>
Public Class TDSyncParams_1212
    Public Property CALL_DSP_NUMBER As String
    Public Property CALL_LAST_UPDATED As Date
End Class

Public Class TDSyncDrivers_1212
    Public Property DRIVER_ID As Integer
    Public Property DRIVER_BO_ID As Integer
    Public Property DRIVER_CODE As String
    Public Property DRIVER_NAME As String
    Public Property DRIVER_TXTMSG As String
    Public Property DRIVER_GPS_OBJECTNO As String
End Class

''' <summary>
''' Has the same shape as TDSyncDrivers_1212 without a name.
''' </summary>
Public Class TDSyncTrucks_1212
    Public Property TRUCK_ID As Integer
    Public Property TRUCK_BO_ID As Integer
    Public Property TRUCK_CODE As String
    Public Property TRUCK_TXTMSG As String
    Public Property TRUCK_GPS_OBJECTNO As String
End Class

Public Class TDSyncGPSDevices_1212
    Public Property GPS_DEVICE_ID As Integer
    Public Property GPS_DEVICE_BOID As Integer
    ''' <summary>
    ''' Shares the String type of DRIVER_GPS_OBJECTNO and TRUCK_GPS_OBJECTNO.
    ''' </summary>
    Public Property GPS_DEVICE_OBJECTNO As String
    ''' <summary>
    ''' Reads False when never set.
    ''' </summary>
    Public Property GPS_DEVICE_DISABLE As Boolean
End Class
