' Translates on-screen field labels into database column names through two lookup functions, one
' for dispatch records and one for task records. Each function compares the given label against a
' fixed list and returns the matching column name. Neither function touches shared state, so they
' can be called in any order. Unknown labels produce a sentinel value instead of an exception, and
' the two functions use different sentinels.
Partial Module TowAdminGlobal
    ''' <summary>
    ''' Most dispatch labels become their column name by replacing spaces with underscores, as "DROP
    ''' CITY" gives "DROP_CITY", but the cases below show where that rule breaks, so a new label
    ''' needs its own explicit Case.
    ''' </summary>
    Friend Function GetSQLFieldNameDSP(ByVal FriendlyName As String) As String
        Select Case FriendlyName
            Case "BILLING NAME"
                Return "BILLING_NAME"
            Case "CALL NUMBER"
                Return "CALL_NUMBER"
            Case "COMMENTS"
                Return "COMMENTS"
            Case "COMPANY NAME"
                Return "COMPANY_NAME"
            Case "CONTACT NAME"
                Return "CONTACT_NAME"
            Case "CONTACT PHONE"
                Return "CONTACT_PHONE"
            Case "CURRENT STATUS"
                Return "CURRENT_STATUS"
            ' Driver license labels map to VEHICLE_DRIVER_ columns rather than DRIVER_LICENSE_
            ' names, so the space-to-underscore rule does not apply here.
            Case "DRIVER LICENSE NUMBER"
                Return "VEHICLE_DRIVER_NUMBER"
            Case "DRIVER LICENSE STATE"
                Return "VEHICLE_DRIVER_STATE"
            Case "DROP ADDRESS"
                Return "DROP_ADDRESS"
            Case "DROP CITY"
                Return "DROP_CITY"
            Case "DROP LOCATION"
                Return "DROP_LOCATION"
            Case "DROP STATE"
                Return "DROP_STATE"
            Case "DROP ZIP"
                Return "DROP_ZIP"
            Case "EMPLOYEE CODE"
                Return "EMPLOYEE_CODE"
            Case "INVOICE NUMBER"
                Return "INVOICE_NUMBER"
            Case "PICKUP ADDRESS"
                Return "PICKUP_ADDRESS"
            Case "PICKUP CITY"
                Return "PICKUP_CITY"
            Case "PICKUP LOCATION"
                Return "PICKUP_LOCATION"
            Case "PICKUP STATE"
                Return "PICKUP_STATE"
            Case "PICKUP ZIP"
                Return "PICKUP_ZIP"
            Case "PO NUMBER"
                Return "PO_NUMBER"
            Case "TRUCK NUMBER"
                Return "TRUCK_NUMBER"
            Case "VEHICLE BODY"
                Return "VEHICLE_BODY"
            Case "VEHICLE COLOR"
                Return "VEHICLE_COLOR"
            Case "VEHICLE LICENSE NUMBER"
                Return "VEHICLE_LICENSE_NUMBER"
            Case "VEHICLE LICENSE STATE"
                Return "VEHICLE_LICENSE_STATE"
            Case "VEHICLE LICENSE TYPE"
                Return "VEHICLE_LICENSE_TYPE"
            Case "VEHICLE LICENSE YEAR"
                Return "VEHICLE_LICENSE_YEAR"
            Case "VEHICLE MAKE"
                Return "VEHICLE_MAKE"
            Case "VEHICLE MODEL"
                Return "VEHICLE_MODEL"
            Case "VEHICLE VIN"
                Return "VEHICLE_VIN"
            Case "VEHICLE YEAR"
                Return "VEHICLE_YEAR"
            ' Labels containing "#" or "." cannot be turned into column names mechanically, so
            ' they map to RC_DATA_-prefixed columns, as "ZONE #" gives "RC_DATA_ZONE_NUMBER".
            Case "ACCOUNT REF #"
                Return "RC_DATA_ACCT_REFERENCE"
            Case "DEPT. RECORD"
                Return "RC_DATA_DEPT_RECORD"
            Case "PD CODE"
                Return "RC_DATA_PD_CODE"
            Case "REASON CODE"
                Return "RC_DATA_REASON_CODE"
            Case "ZONE #"
                Return "RC_DATA_ZONE_NUMBER"
            ' Any unlisted label returns the literal "ERROR", which callers must compare against
            ' before putting the result into SQL.
            Case Else : Return "ERROR"
        End Select
    End Function
    ''' <summary>
    ''' Task labels map to TASK_-prefixed columns, as "ASSIGNED TO" gives "TASK_ASSIGNED_TO".
    ''' </summary>
    Friend Function GetSQLFieldNameTASK(ByVal FriendlyName As String) As String
        Select Case FriendlyName
            Case "START TIME"
                Return "TASK_START_TIME"
            Case "PRIORITY"
                Return "TASK_PRIORITY"
            Case "ASSIGNED TO"
                Return "TASK_ASSIGNED_TO"
            Case "SUBJECT"
                Return "TASK_SUBJECT"
            Case "DESCRIPTION"
                Return "TASK_DESCRIPTION"
            Case "CREATED BY"
                Return "TASK_CREATED_BY"
            ' An unlisted task label returns an empty string, not the "ERROR" sentinel of the
            ' dispatch lookup, so results from the two functions need different checks.
            Case Else : Return ""
        End Select
    End Function
End Module
