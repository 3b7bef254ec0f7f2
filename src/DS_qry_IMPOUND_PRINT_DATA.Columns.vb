' The members of typed DataSet DS_qry_IMPOUND_PRINT_DATA that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_qry_IMPOUND_PRINT_DATA

    ''' <summary>
    ''' Handler signature for row change notifications on this table. The e argument carries the
    ''' affected typed row and the DataRowAction applied to it.
    ''' </summary>
    Public Delegate Sub qry_IMPOUND_PRINT_DATARowChangeEventHandler(ByVal sender As Object, ByVal e As qry_IMPOUND_PRINT_DATARowChangeEvent)

    ''' <summary>
    ''' Event data that pairs one typed row with one DataRowAction. Both are fixed when the object
    ''' is built and are exposed read-only, so every handler of one notification sees the same pair.
    ''' </summary>
    Public Class qry_IMPOUND_PRINT_DATARowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Assigned only in the constructor; no member of this class changes it afterwards.
        ''' </summary>
        Private eventRow As qry_IMPOUND_PRINT_DATARow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row reference exactly as passed, with no check, so if a caller passes
        ''' Nothing, Row returns Nothing to every handler.
        ''' </summary>
        Public Sub New(ByVal row As qry_IMPOUND_PRINT_DATARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As qry_IMPOUND_PRINT_DATARow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' A DataRowAction value such as Add, Change, Delete or Commit, telling handlers what
        ''' happened to Row.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Partial Public Class qry_IMPOUND_PRINT_DATADataTable

        ''' <summary>
        ''' Each xxxColumn property returns the DataColumn held in its matching columnXXX field. It
        ''' neither creates the column nor searches for it by name, so it returns whatever the field
        ''' holds at the moment of the call.
        ''' </summary>
        Public ReadOnly Property AUCTION_ADVERTISEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADVERTISED
            End Get
        End Property

        ''' <summary>
        ''' DataColumn is a reference type, so callers get the table's own column object. Changing
        ''' its Caption, DefaultValue or AllowDBNull affects every row of this table, not a copy.
        ''' </summary>
        Public ReadOnly Property AUCTION_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_CITY
            End Get
        End Property

        ''' <summary>
        ''' Passing this column object to a row's indexer reaches the cell directly, without the
        ''' name lookup that a string key needs on each access.
        ''' </summary>
        Public ReadOnly Property AUCTION_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_DATE
            End Get
        End Property

        Public ReadOnly Property AUCTION_DRIVER_LICENSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_DRIVER_LICENSE
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME
            End Get
        End Property

        ''' <summary>
        ''' The AUCTION_NAME_ columns (CITY, PHONE, STATE, STREET, ZIP) are columns separate from
        ''' AUCTION_CITY, AUCTION_STATE and AUCTION_ZIP. Writing to one set does not update the
        ''' other.
        ''' </summary>
        Public ReadOnly Property AUCTION_NAME_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_CITY
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_PHONE
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_STATE
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_STREETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_STREET
            End Get
        End Property

        Public ReadOnly Property AUCTION_NAME_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME_ZIP
            End Get
        End Property

        Public ReadOnly Property AUCTION_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_STATE
            End Get
        End Property

        Public ReadOnly Property AUCTION_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_TIME
            End Get
        End Property

        Public ReadOnly Property AUCTION_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ZIP
            End Get
        End Property

        Public ReadOnly Property AUTHORIZED_AGENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTHORIZED_AGENT
            End Get
        End Property

        ''' <summary>
        ''' The *_PRINT_DATE columns (AVR, NOCAS, NOI) are separate from the PRINT_AVR, PRINT_NOCAS
        ''' and PRINT_NOI columns further down. Each pair is two independent cells, and nothing in
        ''' this file keeps them in step.
        ''' </summary>
        Public ReadOnly Property AVR_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAVR_PRINT_DATE
            End Get
        End Property

        Public ReadOnly Property AVR_RETURNEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAVR_RETURNED
            End Get
        End Property

        Public ReadOnly Property BASE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASE_RATE
            End Get
        End Property

        ''' <summary>
        ''' The BILLING_ address columns are independent of the MAILING_ and STREET_ address columns
        ''' below. Code that fills one address block must set each column it needs itself.
        ''' </summary>
        Public ReadOnly Property BILLING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property BILLING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_CITY
            End Get
        End Property

        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property

        Public ReadOnly Property BILLING_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_PHONE
            End Get
        End Property

        Public ReadOnly Property BILLING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_STATE
            End Get
        End Property

        Public ReadOnly Property BILLING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_ZIP
            End Get
        End Property

        ''' <summary>
        ''' Like every accessor here, this returns the column itself, not a value. To read a value,
        ''' index a row with it, as in row(table.CALL_NUMBERColumn).
        ''' </summary>
        Public ReadOnly Property CALL_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_NUMBER
            End Get
        End Property

        Public ReadOnly Property CERTIFIED_MAILColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCERTIFIED_MAIL
            End Get
        End Property

        Public ReadOnly Property COLLECTIONSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOLLECTIONS
            End Get
        End Property

        Public ReadOnly Property COMMENTSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMENTS
            End Get
        End Property

        Public ReadOnly Property COMPANY_COUNTYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_COUNTY
            End Get
        End Property

        Public ReadOnly Property COMPANY_FAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_FAX
            End Get
        End Property

        Public ReadOnly Property COMPANY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_NAME
            End Get
        End Property

        Public ReadOnly Property COMPANY_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_PHONE
            End Get
        End Property

        Public ReadOnly Property COMPANY_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_STATE
            End Get
        End Property

        ''' <summary>
        ''' The COURT_ columns follow the same NAME, ADDRESS, CITY, STATE, ZIP and PHONE layout as
        ''' the LO_, RO_ and SO_ groups. Each group is a separate set of cells.
        ''' </summary>
        Public ReadOnly Property COURT_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_ADDRESS
            End Get
        End Property

        Public ReadOnly Property COURT_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_CITY
            End Get
        End Property

        Public ReadOnly Property COURT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_NAME
            End Get
        End Property

        Public ReadOnly Property COURT_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_PHONE
            End Get
        End Property

        Public ReadOnly Property COURT_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_STATE
            End Get
        End Property

        Public ReadOnly Property COURT_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_ZIP
            End Get
        End Property

        Public ReadOnly Property DROP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_DISTANCE
            End Get
        End Property

        Public ReadOnly Property DROP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_RATE
            End Get
        End Property

        Public ReadOnly Property EMPLOYEE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPLOYEE_NAME
            End Get
        End Property

        ''' <summary>
        ''' Returns the column only; the type of its values is set wherever the field's column is
        ''' defined, not by this property.
        ''' </summary>
        Public ReadOnly Property HOLD_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOLD_TIME
            End Get
        End Property

        Public ReadOnly Property IMPOUND_ENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_END
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_CITY
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_ST_ADDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_ST_ADD
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_STATE
            End Get
        End Property

        Public ReadOnly Property IMPOUND_LOC_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_LOC_ZIP
            End Get
        End Property

        ''' <summary>
        ''' IMPOUND_START and IMPOUND_END are two separate columns. Nothing in this file checks that
        ''' one comes before the other.
        ''' </summary>
        Public ReadOnly Property IMPOUND_STARTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIMPOUND_START
            End Get
        End Property

        Public ReadOnly Property INCIDENT_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINCIDENT_NUMBER
            End Get
        End Property

        Public ReadOnly Property INFRACTION_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINFRACTION_NUMBER
            End Get
        End Property

        Public ReadOnly Property INVOICE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnINVOICE_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' The LO_ group holds six columns: ADDRESS, CITY, NAME, PHONE, STATE and ZIP.
        ''' </summary>
        Public ReadOnly Property LO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property LO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_CITY
            End Get
        End Property

        Public ReadOnly Property LO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_NAME
            End Get
        End Property

        Public ReadOnly Property LO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_PHONE
            End Get
        End Property

        Public ReadOnly Property LO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_STATE
            End Get
        End Property

        Public ReadOnly Property LO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLO_ZIP
            End Get
        End Property

        ''' <summary>
        ''' The MAILING_ group has no NAME or PHONE column, unlike the LO_, RO_ and SO_ groups.
        ''' </summary>
        Public ReadOnly Property MAILING_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_ADDRESS
            End Get
        End Property

        Public ReadOnly Property MAILING_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_CITY
            End Get
        End Property

        Public ReadOnly Property MAILING_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_STATE
            End Get
        End Property

        Public ReadOnly Property MAILING_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAILING_ZIP
            End Get
        End Property

        Public ReadOnly Property MILEAGE_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMILEAGE_RATE
            End Get
        End Property

        Public ReadOnly Property NO_STORAGE_LIMITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO_STORAGE_LIMIT
            End Get
        End Property

        Public ReadOnly Property NOCAS_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOCAS_PRINT_DATE
            End Get
        End Property

        Public ReadOnly Property NOI_PRINT_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNOI_PRINT_DATE
            End Get
        End Property

        Public ReadOnly Property OFFICER_BADGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFICER_BADGE
            End Get
        End Property

        Public ReadOnly Property OFFICER_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOFFICER_NAME
            End Get
        End Property

        ''' <summary>
        ''' In DS_qry_IMPOUND_INFO_CALC, the column with this name is declared Decimal. This
        ''' accessor does not fix this table's column type, so check DataType before copying values
        ''' between the two tables.
        ''' </summary>
        Public ReadOnly Property PAYMENT_BASE_AMOUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_BASE_AMOUNT
            End Get
        End Property

        Public ReadOnly Property PAYMENT_DEPOSITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_DEPOSIT
            End Get
        End Property

        Public ReadOnly Property PAYMENT_TAX_PAIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_TAX_PAID
            End Get
        End Property

        ''' <summary>
        ''' PAYMENTS_TOTAL is Decimal in DS_qry_IMPOUND_INFO_CALC, while TOTAL_ALL, TOTAL_CHARGE and
        ''' TOTAL_TAX are Double there. Mixing the two in arithmetic needs an explicit conversion.
        ''' </summary>
        Public ReadOnly Property PAYMENTS_TOTALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENTS_TOTAL
            End Get
        End Property

        Public ReadOnly Property PICKUP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_DISTANCE
            End Get
        End Property

        ''' <summary>
        ''' The PICKUP_ and DROP_ columns (DISTANCE, RATE and the TIME_ columns at the end) are
        ''' paired by name only. Any product of a distance and a rate has to be computed by the
        ''' caller.
        ''' </summary>
        Public ReadOnly Property PICKUP_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_RATE
            End Get
        End Property

        Public ReadOnly Property PO_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPO_NUMBER
            End Get
        End Property

        Public ReadOnly Property PRINT_AVRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_AVR
            End Get
        End Property

        Public ReadOnly Property PRINT_NOCASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_NOCAS
            End Get
        End Property

        Public ReadOnly Property PRINT_NOIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRINT_NOI
            End Get
        End Property

        Public ReadOnly Property PRIVATE_TOWColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPRIVATE_TOW
            End Get
        End Property

        Public ReadOnly Property RELEASE_ALIASColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_ALIAS
            End Get
        End Property

        Public ReadOnly Property RELEASE_DATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_DATE
            End Get
        End Property

        Public ReadOnly Property RELEASE_DRIVER_LICENSEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_DRIVER_LICENSE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_CITY
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_PHONE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_STATE
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_STREETColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_STREET
            End Get
        End Property

        Public ReadOnly Property RELEASE_NAME_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRELEASE_NAME_ZIP
            End Get
        End Property

        Public ReadOnly Property REMOVE_INVENTORYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMOVE_INVENTORY
            End Get
        End Property

        Public ReadOnly Property REMOVE_STORAGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREMOVE_STORAGE
            End Get
        End Property

        Public ReadOnly Property RFIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRFI
            End Get
        End Property

        ''' <summary>
        ''' The RO_ group repeats the six-column layout of the LO_ group under its own prefix.
        ''' </summary>
        Public ReadOnly Property RO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property RO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_CITY
            End Get
        End Property

        Public ReadOnly Property RO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_NAME
            End Get
        End Property

        Public ReadOnly Property RO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_PHONE
            End Get
        End Property

        Public ReadOnly Property RO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_STATE
            End Get
        End Property

        Public ReadOnly Property RO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRO_ZIP
            End Get
        End Property

        ''' <summary>
        ''' RTTO and RFI are returned as they stand, with no companion columns in this table.
        ''' </summary>
        Public ReadOnly Property RTTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRTTO
            End Get
        End Property

        Public ReadOnly Property SALVAGE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVAGE_VALUE
            End Get
        End Property

        ''' <summary>
        ''' The SO_ group again repeats the six-column address and phone layout.
        ''' </summary>
        Public ReadOnly Property SO_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_ADDRESS
            End Get
        End Property

        Public ReadOnly Property SO_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_CITY
            End Get
        End Property

        Public ReadOnly Property SO_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_NAME
            End Get
        End Property

        Public ReadOnly Property SO_PHONEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_PHONE
            End Get
        End Property

        Public ReadOnly Property SO_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_STATE
            End Get
        End Property

        Public ReadOnly Property SO_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSO_ZIP
            End Get
        End Property

        Public ReadOnly Property STORAGE_LOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTORAGE_LOT
            End Get
        End Property

        Public ReadOnly Property STREET_ADDRESSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_ADDRESS
            End Get
        End Property

        Public ReadOnly Property STREET_CITYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_CITY
            End Get
        End Property

        Public ReadOnly Property STREET_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_STATE
            End Get
        End Property

        Public ReadOnly Property STREET_ZIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTREET_ZIP
            End Get
        End Property

        ''' <summary>
        ''' TAX_ID and TAX_RATE are separate columns. TAX_RATE is not applied to any total anywhere
        ''' in this file.
        ''' </summary>
        Public ReadOnly Property TAX_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_ID
            End Get
        End Property

        Public ReadOnly Property TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_RATE
            End Get
        End Property

        ''' <summary>
        ''' TOTAL_ALL, TOTAL_CHARGE and TOTAL_TAX match names that DS_qry_IMPOUND_INFO_CALC declares
        ''' as Double. This table only exposes the columns and does not compute them.
        ''' </summary>
        Public ReadOnly Property TOTAL_ALLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_ALL
            End Get
        End Property

        Public ReadOnly Property TOTAL_CHARGEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_CHARGE
            End Get
        End Property

        Public ReadOnly Property TOTAL_TAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOTAL_TAX
            End Get
        End Property

        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property

        ''' <summary>
        ''' The VEHICLE_ columns cover body, color, driver, engine, license, make, model, VIN and
        ''' year details.
        ''' </summary>
        Public ReadOnly Property VEHICLE_BODYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_BODY
            End Get
        End Property

        Public ReadOnly Property VEHICLE_COLORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_COLOR
            End Get
        End Property

        Public ReadOnly Property VEHICLE_DRIVER_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_DRIVER_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_DRIVER_STATE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_ENGINE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_ENGINE_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_NUMBER
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_STATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_STATE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_TYPEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_TYPE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_LICENSE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_LICENSE_YEAR
            End Get
        End Property

        Public ReadOnly Property VEHICLE_MAKEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MAKE
            End Get
        End Property

        Public ReadOnly Property VEHICLE_MODELColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_MODEL
            End Get
        End Property

        Public ReadOnly Property VEHICLE_VINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_VIN
            End Get
        End Property

        Public ReadOnly Property VEHICLE_YEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEHICLE_YEAR
            End Get
        End Property

        ''' <summary>
        ''' These last seven accessors follow the same pattern as the ones above. Adding another
        ''' column needs both a columnXXX field and a matching property.
        ''' </summary>
        Public ReadOnly Property COMMISSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMISSION
            End Get
        End Property

        Public ReadOnly Property JUNKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUNK
            End Get
        End Property

        Public ReadOnly Property CALL_TIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCALL_TIME
            End Get
        End Property

        Public ReadOnly Property DROP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ACTUAL
            End Get
        End Property

        Public ReadOnly Property DROP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDROP_TIME_ESTIMATED
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_ACTUALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ACTUAL
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_ESTIMATEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_ESTIMATED
            End Get
        End Property

        Public ReadOnly Property PICKUP_TIME_REQUESTEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_TIME_REQUESTED
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until changes are accepted, but not rows created
        ''' and never added. So this count can exceed the number of live rows.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes the Rows collection from zero. An index outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException. CType throws InvalidCastException if the stored row is not a
        ''' qry_IMPOUND_PRINT_DATARow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As qry_IMPOUND_PRINT_DATARow
            Get
                Return CType(Me.Rows(index), qry_IMPOUND_PRINT_DATARow)
            End Get
        End Property
    End Class

    Partial Public Class qry_IMPOUND_PRINT_DATARow

        ''' <summary>
        ''' AGENCY_FLAT has no column accessor in this file and is read by name, so a table without
        ''' that column throws ArgumentException here.
        ''' </summary>
        Public Property AGENCY_FLAT() As Boolean
            Get
                ' The Object from the indexer is converted to Boolean on return, so a DBNull cell
                ' throws InvalidCastException instead of giving False.
                Return Me("AGENCY_FLAT")
            End Get
            Set(ByVal value As Boolean)
                Me("AGENCY_FLAT") = value
            End Set
        End Property
    End Class
End Class
