' Creates a new impound invoice row in DS_tbl_IMPOUNDS1 by copying the fields of a saved template
' record. ApplyTemplate has Load_tbl_TEMPLATE_IMPOUNDS fill DS_tbl_TEMPLATE_IMPOUNDS1 with the
' rows whose TEMPLATE_NAME matches. It then passes the first of those rows, field by field, to
' Addtbl_IMPOUNDSRow, using txtInvoiceNumber for the invoice number. The form's QuickCreate flag
' decides whether the template's impound start and end values are kept. Failures are shown in a
' message box wrapped in the shared ProcessingPause flag, exceptions are also logged through
' AppendSB and LogGSB, and the Boolean result tells the caller whether a row was added.
Imports System.Data.OleDb
Partial Public Class IMPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a row built from the template was added to the in-memory tbl_IMPOUNDS
    ''' table; nothing in this method writes that row to the database. The template name is embedded
    ''' in a WHERE clause with each single quote doubled, so a name such as O'Brien is sent as
    ''' 'O''Brien' and stays one string literal. The template load and the read of txtInvoiceNumber
    ''' both happen before the Try block, so an exception from either one is not caught here and
    ''' goes straight to the caller.
    ''' </summary>
    Private Function ApplyTemplate(MyTemplateName As String) As Boolean

        ' Starts as False so that every path that does not reach the successful add returns False.
        ' Both the not-found branch and the Catch also set it to False explicitly.
        Dim MyReturn As Boolean = False
        Dim MyCount As Integer = 0
        Dim CurrentRec As Integer = 0
        'fill table tbl_TEMPLATE_IMPOUNDS
        Load_tbl_TEMPLATE_IMPOUNDS(" WHERE TEMPLATE_NAME = '" & Replace(MyTemplateName, "'", "''") & "'")
        'if a template record was found, proceed to pour it into the final destination

        Dim MyInvoiceNumber As String = txtInvoiceNumber.Text

        ' Only the row copy and the user messages are guarded here. A failure while reading a
        ' template field or while adding the row ends in the Catch below rather than leaving the
        ' caller with a half-filled form.
        Try


            ' Counts the rows the form's binding manager sees for tbl_TEMPLATE_IMPOUNDS after the
            ' load above. Zero means no template matched the name, and the user is told instead.
            ' If several rows share the name, only row 0 is copied and the others are ignored.
            If BindingContext(DS_tbl_TEMPLATE_IMPOUNDS1, "tbl_TEMPLATE_IMPOUNDS").Count > 0 Then

                ' QuickCreate is a form-level flag read here. When it is True, the template's
                ' IMPOUND_END and IMPOUND_START values are copied as they are. When it is False,
                ' the Else branch passes the same fixed date literal for both positions instead of
                ' the template's values. All other columns are handled the same way in both
                ' branches.
                If QuickCreate Then
                    ' Addtbl_IMPOUNDSRow takes its values by position, so this argument list must
                    ' follow the table's column order exactly. An inserted, dropped or swapped
                    ' entry would put values into the wrong columns, or fail to compile if the
                    ' types differ. The invoice number is the only value taken from the form
                    ' rather than the template. Reading a template field that holds DBNull through
                    ' its typed property can raise an exception, which is then handled by the
                    ' Catch below.
                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow _
                     (DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ABANDONED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_DAILY_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_HOURLY_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENT_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_ADVERTISED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DRIVER_LICENSE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STREET,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUTHORIZED_AGENT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AVR_RETURNED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).BILLING_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CERTIFIED_MAIL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COLLECTIONS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMENTS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMISSION,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMPANY_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COURT_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_DISTANCE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).EMPLOYEE_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).HOLD_TIME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_END,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ST_ADD,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_START,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INCIDENT_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INFRACTION_NUMBER,
                        MyInvoiceNumber,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).JUNK,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).NO_STORAGE_LIMIT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_BADGE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PAYMENT_DEPOSIT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_DISTANCE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PO_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_AVR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOCAS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOI,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRIVATE_TOW,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_ALIAS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DRIVER_LICENSE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STREET,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_INVENTORY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_STORAGE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RFI,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SALVAGE_VALUE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).STORAGE_LOT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TAX_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TRUCK_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_BODY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_COLOR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_TYPE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_YEAR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MAKE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MODEL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_VIN,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_YEAR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_TIME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ACTUAL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ESTIMATED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ACTUAL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ESTIMATED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_REQUESTED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_END,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_START
                        )
                Else

                    'fill in the invoice table with the template data.
                    DS_tbl_IMPOUNDS1.tbl_IMPOUNDS.Addtbl_IMPOUNDSRow _
                     (DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ABANDONED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_DAILY_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_HOURLY_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENCY_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AGENT_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_ADVERTISED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_DRIVER_LICENSE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_STREET,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUCTION_NAME_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AUTHORIZED_AGENT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).AVR_RETURNED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).BILLING_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CERTIFIED_MAIL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COLLECTIONS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMENTS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMMISSION,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COMPANY_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).COURT_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_DISTANCE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).EMPLOYEE_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).HOLD_TIME,
                        #1/1/1901#,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ST_ADD,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).IMPOUND_LOC_ZIP,
                        #1/1/1901#,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INCIDENT_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).INFRACTION_NUMBER,
                        MyInvoiceNumber,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).JUNK,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).LO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).NO_STORAGE_LIMIT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_BADGE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).OFFICER_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PAYMENT_DEPOSIT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_DISTANCE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PO_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_AVR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOCAS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRINT_NOI,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PRIVATE_TOW,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_ALIAS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_DRIVER_LICENSE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_STREET,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RELEASE_NAME_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_INVENTORY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).REMOVE_STORAGE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RFI,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).RO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SALVAGE_VALUE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ADDRESS,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_CITY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_NAME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_PHONE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).SO_ZIP,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).STORAGE_LOT,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TAX_RATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).TRUCK_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_BODY,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_COLOR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_DRIVER_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_ENGINE_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_NUMBER,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_STATE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_TYPE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_LICENSE_YEAR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MAKE,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_MODEL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_VIN,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).VEHICLE_YEAR,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).CALL_TIME,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ACTUAL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).DROP_TIME_ESTIMATED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ACTUAL,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_ESTIMATED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).PICKUP_TIME_REQUESTED,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_END,
                        DS_tbl_TEMPLATE_IMPOUNDS1.tbl_TEMPLATE_IMPOUNDS(0).ODOMETER_START
                        )

                End If

                ' Set only after Addtbl_IMPOUNDSRow returns without throwing, so True means the
                ' new row is already in tbl_IMPOUNDS.
                MyReturn = True
            Else
                ' Reached when the template lookup returned no rows; no row is added to
                ' tbl_IMPOUNDS in this case.
                MyReturn = False
                ' ProcessingPause is raised only for as long as the modal message box is open.
                ' Other code in the class that reads this shared flag can therefore tell that
                ' processing is waiting on the user.
                ProcessingPause = True
                MsgBox("The source data was not found, template was NOT created.", MsgBoxStyle.OkOnly, "Template Not Created")
                ' Lowered right after the box closes, so the flag does not stay set once this
                ' branch is finished.
                ProcessingPause = False

            End If

        Catch ex As Exception

            ' Any exception thrown while building or adding the row gives a False result. The add
            ' is the last step in the Try, so no row was added when this runs.
            MyReturn = False
            'append to the global stringbuilder
            AppendSB(Me.Name.ToString & ": " & "ApplyTemplate")
            ' The three lines are appended in a fixed order: form and method name, then the
            ' exception message, then the stack trace. This keeps each logged entry readable as
            ' one block.
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' Called only after all three lines have been appended, so the entry it handles holds
            ' the location, the message and the stack together.
            LogGSB()

            ' Same pause pattern as in the not-found branch: the flag is set around the modal
            ' error box and cleared once the user dismisses it.
            ProcessingPause = True
            MsgBox("Unable to transfer data from the template, the invoice was not created.", MsgBoxStyle.OkOnly, "Failed to Create Invoice")
            ProcessingPause = False
        End Try

        ' The single exit point returns True after a successful add. It returns False when no
        ' template matched or when an exception was caught; in both cases the user has already
        ' seen a message.
        Return MyReturn

    End Function
End Class
