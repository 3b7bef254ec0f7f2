' Translates the upper-case labels shown to users into the column names used in SQL text, with one
' lookup for impound records and one for transport records. Each function is a single Select Case
' over the label with no shared state and no call order. A label with no matching Case, including
' Nothing or an empty string, comes back as the literal "ERROR" rather than raising an exception,
' so callers must check for that value before putting the result into a query.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Module TowAdminGlobal

    ''' <summary>
    ''' Maps an impound label to its column. A column name cannot be derived from its label by
    ''' swapping spaces for underscores. For example, "DRIVER LICENSE NUMBER" traces to
    ''' "VEHICLE_DRIVER_NUMBER", so every new label needs its own Case here.
    ''' </summary>
    Friend Function GetSQLFieldNameIMP(FriendlyName As String) As String

        Select Case FriendlyName

            Case "AGENCY NAME"
                Return "AGENCY_NAME"
            Case "AUCTION BUYER NAME"
                Return "AUCTION_NAME"
            Case "BILLING NAME"
                Return "BILLING_NAME"
            Case "CERTIFIED POSTAL #"
                Return "CERTIFIED_MAIL"
            Case "COMMENTS"
                Return "COMMENTS"
            Case "COMPANY NAME"
                Return "COMPANY_NAME"
            Case "COURT NAME"
                Return "COURT_NAME"


            Case "DISPATCH CALL NUMBER"
                Return "CALL_NUMBER"
            Case "DRIVER LICENSE NUMBER"
                Return "VEHICLE_DRIVER_NUMBER"
            Case "DRIVER LICENSE STATE"
                Return "VEHICLE_DRIVER_STATE"


            ' The driver's name is read from the employee column. "DRIVER NAME" is not mapped by
            ' the transport lookup, so passing it to GetSQLFieldNameTRN returns "ERROR".
            Case "DRIVER NAME"
                Return "EMPLOYEE_NAME"


            Case "ENGINE NUMBER"
                Return "VEHICLE_ENGINE_NUMBER"

            Case "IMPOUND ADDRESS"
                Return "IMPOUND_LOC_ST_ADD"
            Case "IMPOUND CITY"
                Return "IMPOUND_LOC_CITY"
            Case "IMPOUND LOCATION"
                Return "IMPOUND_LOC"
            Case "IMPOUND STATE"
                Return "IMPOUND_LOC_STATE"


            Case "INCIDENT NUMBER"
                Return "INCIDENT_NUMBER"
            Case "INFRACTION NUMBER"
                Return "INFRACTION_NUMBER"
            Case "INVOICE NUMBER"
                Return "INVOICE_NUMBER"


            ' Legal owner, registered owner and sellers report labels each map to a short column
            ' prefix: LO_, RO_ and SO_ respectively.
            Case "LEGAL OWNER CITY"
                Return "LO_CITY"
            Case "LEGAL OWNER NAME"
                Return "LO_NAME"
            Case "LEGAL OWNER PHONE"
                Return "LO_PHONE"
            Case "LEGAL OWNER STATE"
                Return "LO_STATE"
            Case "LEGAL OWNER ZIP CODE"
                Return "LO_ZIP"


            Case "OFFICER BADGE NUMBER"
                Return "OFFICER_BADGE"
            Case "OFFICER NAME"
                Return "OFFICER_NAME"
            Case "PO NUMBER"
                Return "PO_NUMBER"
            ' The label and the column disagree here: "PRIVATE ACCOUNT NAME" resolves to
            ' AGENT_NAME.
            Case "PRIVATE ACCOUNT NAME"
                Return "AGENT_NAME"


            Case "REASON FOR IMPOUND"
                Return "RFI"
            Case "REGISTERED OWNER CITY"
                Return "RO_CITY"
            Case "REGISTERED OWNER NAME"
                Return "RO_NAME"
            Case "REGISTERED OWNER PHONE"
                Return "RO_PHONE"
            Case "REGISTERED OWNER STATE"
                Return "RO_STATE"
            Case "REGISTERED OWNER ZIP"
                Return "RO_ZIP"
            Case "RELEASED TO NAME"
                Return "RELEASE_NAME"
            ' "SELLERS REPORT" labels use the SO_ prefix rather than anything spelled from the
            ' label.
            Case "SELLERS REPORT CITY"
                Return "SO_CITY"
            Case "SELLERS REPORT NAME"
                Return "SO_NAME"
            Case "SELLERS REPORT PHONE"
                Return "SO_PHONE"
            Case "SELLERS REPORT STATE"
                Return "SO_STATE"
            Case "SELLERS REPORT ZIP"
                Return "SO_ZIP"
            Case "STORAGE LOT"
                Return "STORAGE_LOT"
            Case "TRUCK NUMBER"
                Return "TRUCK_NUMBER"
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

            ' These five labels map to RC_DATA_ columns with the same results in both functions. A
            ' label of this kind that must work for both record types has to be added to both
            ' Select blocks.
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

            ' The sentinel string is returned instead of throwing, so an unrecognised label is
            ' only caught if the caller compares against "ERROR".
            Case Else
                Return "ERROR"
        End Select
    End Function

    ''' <summary>
    ''' Maps a transport label to its column over a smaller label set. Every label that also appears
    ''' in GetSQLFieldNameIMP returns the same column, with one exception: "INVOICE NUMBER".
    ''' </summary>
    Friend Function GetSQLFieldNameTRN(FriendlyName As String) As String

        Select Case FriendlyName


            Case "BILLING NAME"
                Return "BILLING_NAME"
            Case "COMMENTS"
                Return "COMMENTS"
            Case "COMPANY NAME"
                Return "COMPANY_NAME"


            Case "CONTACT NAME"
                Return "CONTACT_NAME"
            Case "CONTACT PHONE"
                Return "CONTACT_PHONE"


            ' "DRIVER CODE" exists only in this lookup and resolves to EMPLOYEE_CODE. Passing it
            ' to GetSQLFieldNameIMP yields "ERROR".
            Case "DRIVER CODE"
                Return "EMPLOYEE_CODE"
            Case "DRIVER LICENSE NUMBER"
                Return "VEHICLE_DRIVER_NUMBER"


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


            ' This is the only result in either function that is qualified by its table name and
            ' wrapped in square brackets. The brackets are part of the returned string, so code
            ' that compares or concatenates the result receives "[tbl_TRANSPORTS.INVOICE_NUMBER]",
            ' not "INVOICE_NUMBER".
            Case "INVOICE NUMBER"
                Return "[tbl_TRANSPORTS.INVOICE_NUMBER]"


            Case "OWNER NAME"
                Return "OWNER_NAME"


            ' Pickup and drop labels map one-to-one onto PICKUP_ and DROP_ columns. The impound
            ' lookup has none of them, so they return "ERROR" there.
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

            Case "VEHICLE COLOR"
                Return "VEHICLE_COLOR"

            Case "VEHICLE LICENSE NUMBER"
                Return "VEHICLE_LICENSE_NUMBER"

            Case "VEHICLE MAKE"
                Return "VEHICLE_MAKE"

            Case "VEHICLE MODEL"
                Return "VEHICLE_MODEL"

            Case "VEHICLE VIN"
                Return "VEHICLE_VIN"

            Case "VEHICLE YEAR"
                Return "VEHICLE_YEAR"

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


            ' Anything unmatched, such as an impound-only label like "OFFICER NAME", falls through
            ' to the same "ERROR" sentinel as the impound lookup.
            Case Else
                Return "ERROR"

        End Select
    End Function


End Module
