' The members of typed DataSet DS_tbl_TEMPLATE_IMPOUNDS that none of its pieces declares, in the form of the generated ones.
Partial Public Class DS_tbl_TEMPLATE_IMPOUNDS

    ''' <summary>
    ''' Builds the set in three steps. BeginInit defers the DataSet's initialization work, InitClass
    ''' names the set and creates and adds its one table, and EndInit completes it. As a result,
    ''' every new instance holds tbl_TEMPLATE_IMPOUNDS and the cached field points at it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub
    ''' <summary>
    ''' Cached reference to the set's table, assigned by InitClass and re-read by InitVars, so the
    ''' property below need not search Tables by name.
    ''' </summary>
    Private tabletbl_TEMPLATE_IMPOUNDS As tbl_TEMPLATE_IMPOUNDSDataTable

    ''' <summary>
    ''' Returns the cached field, not a fresh lookup, so it is only right while InitVars has run
    ''' after any change to Tables; for a set made by Clone, Clone does that itself.
    ''' </summary>
    Public ReadOnly Property tbl_TEMPLATE_IMPOUNDS() As tbl_TEMPLATE_IMPOUNDSDataTable
        Get
            Return Me.tabletbl_TEMPLATE_IMPOUNDS
        End Get
    End Property

    ''' <summary>
    ''' Signature that handlers of the table's row-changing event must match; the second argument
    ''' carries the row and the action.
    ''' </summary>
    Public Delegate Sub tbl_TEMPLATE_IMPOUNDSRowChangeEventHandler(ByVal sender As Object, ByVal e As tbl_TEMPLATE_IMPOUNDSRowChangeEvent)

    ''' <summary>
    ''' Immutable argument object: the row and action are set once in the constructor and can only
    ''' be read afterwards.
    ''' </summary>
    Public Class tbl_TEMPLATE_IMPOUNDSRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As tbl_TEMPLATE_IMPOUNDSRow
        ''' <summary>
        ''' Which change is under way, taken from the DataRowAction enumeration, such as Add, Change
        ''' or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As tbl_TEMPLATE_IMPOUNDSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As tbl_TEMPLATE_IMPOUNDSRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Runs once, from the constructor. The new table gets its name from its own constructor, and
    ''' the field is assigned before the Add so that the property and Tables refer to the same
    ''' object.
    ''' </summary>
    Private Sub InitClass()
        ' The DataSet uses this name as its root element when it is written to XML.
        Me.DataSetName = "DS_tbl_TEMPLATE_IMPOUNDS"
        Me.tabletbl_TEMPLATE_IMPOUNDS = New tbl_TEMPLATE_IMPOUNDSDataTable()
        MyBase.Tables.Add(Me.tabletbl_TEMPLATE_IMPOUNDS)
    End Sub

    ''' <summary>
    ''' Re-binds the cached field to whatever table Tables now holds under the name
    ''' tbl_TEMPLATE_IMPOUNDS, then passes on to that table's InitVars.
    ''' </summary>
    Friend Sub InitVars()
        ' CType throws InvalidCastException if a table of that name exists but is not a
        ' tbl_TEMPLATE_IMPOUNDSDataTable; if no such table exists, the field becomes Nothing.
        Me.tabletbl_TEMPLATE_IMPOUNDS = CType(MyBase.Tables("tbl_TEMPLATE_IMPOUNDS"), tbl_TEMPLATE_IMPOUNDSDataTable)
        ' The guard skips the table's InitVars when no table of that name is present, which leaves
        ' the property returning Nothing.
        If Me.tabletbl_TEMPLATE_IMPOUNDS IsNot Nothing Then Me.tabletbl_TEMPLATE_IMPOUNDS.InitVars()
    End Sub

    ''' <summary>
    ''' DataSet.Clone copies the schema into a new instance of the same runtime type. The clone's
    ''' Tables then hold copied tables rather than the one its own constructor cached, so InitVars
    ''' re-points the clone's field. Without that step, the clone's property would return a table
    ''' that is not in its Tables.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast holds because the base Clone creates the copy as the same runtime type as this
        ' set.
        Dim cln As DS_tbl_TEMPLATE_IMPOUNDS = CType(MyBase.Clone(), DS_tbl_TEMPLATE_IMPOUNDS)
        cln.InitVars()
        Return cln
    End Function

    Partial Public Class tbl_TEMPLATE_IMPOUNDSDataTable
        ''' <summary>
        ''' Each field caches one DataColumn of the table, so the matching Column property hands it
        ''' out without a name lookup; a property returns Nothing for as long as its field is
        ''' unassigned.
        ''' </summary>
        Private columnABANDONED As Global.System.Data.DataColumn
        Private columnAGENCY_DAILY_RATE As Global.System.Data.DataColumn
        Private columnAGENCY_HOURLY_RATE As Global.System.Data.DataColumn
        Private columnAGENCY_NAME As Global.System.Data.DataColumn
        Private columnAGENT_NAME As Global.System.Data.DataColumn
        Private columnAUCTION_ADVERTISED As Global.System.Data.DataColumn
        Private columnAUCTION_DATE As Global.System.Data.DataColumn
        Private columnAUCTION_DRIVER_LICENSE As Global.System.Data.DataColumn
        Private columnAUCTION_NAME As Global.System.Data.DataColumn
        Private columnAUCTION_NAME_CITY As Global.System.Data.DataColumn
        Private columnAUCTION_NAME_PHONE As Global.System.Data.DataColumn
        Private columnAUCTION_NAME_STATE As Global.System.Data.DataColumn
        Private columnAUCTION_NAME_STREET As Global.System.Data.DataColumn
        Private columnAUCTION_NAME_ZIP As Global.System.Data.DataColumn
        Private columnAUTHORIZED_AGENT As Global.System.Data.DataColumn
        Private columnAVR_RETURNED As Global.System.Data.DataColumn
        Private columnBILLING_NAME As Global.System.Data.DataColumn
        Private columnCALL_NUMBER As Global.System.Data.DataColumn
        Private columnCERTIFIED_MAIL As Global.System.Data.DataColumn
        Private columnCOLLECTIONS As Global.System.Data.DataColumn
        Private columnCOMMENTS As Global.System.Data.DataColumn
        Private columnCOMMISSION As Global.System.Data.DataColumn
        Private columnCOMPANY_NAME As Global.System.Data.DataColumn
        Private columnCOURT_NAME As Global.System.Data.DataColumn
        Private columnDROP_DISTANCE As Global.System.Data.DataColumn
        Private columnDROP_RATE As Global.System.Data.DataColumn
        Private columnEMPLOYEE_NAME As Global.System.Data.DataColumn
        Private columnHOLD_TIME As Global.System.Data.DataColumn
        Private columnIMPOUND_END As Global.System.Data.DataColumn
        Private columnIMPOUND_LOC As Global.System.Data.DataColumn
        Private columnIMPOUND_LOC_CITY As Global.System.Data.DataColumn
        Private columnIMPOUND_LOC_ST_ADD As Global.System.Data.DataColumn
        Private columnIMPOUND_LOC_STATE As Global.System.Data.DataColumn
        Private columnIMPOUND_LOC_ZIP As Global.System.Data.DataColumn
        Private columnIMPOUND_START As Global.System.Data.DataColumn
        Private columnINCIDENT_NUMBER As Global.System.Data.DataColumn
        Private columnINFRACTION_NUMBER As Global.System.Data.DataColumn
        Private columnJUNK As Global.System.Data.DataColumn
        Private columnLO_ADDRESS As Global.System.Data.DataColumn
        Private columnLO_CITY As Global.System.Data.DataColumn
        Private columnLO_NAME As Global.System.Data.DataColumn
        Private columnLO_PHONE As Global.System.Data.DataColumn
        Private columnLO_STATE As Global.System.Data.DataColumn
        Private columnLO_ZIP As Global.System.Data.DataColumn
        Private columnNO_STORAGE_LIMIT As Global.System.Data.DataColumn
        Private columnOFFICER_BADGE As Global.System.Data.DataColumn
        Private columnOFFICER_NAME As Global.System.Data.DataColumn
        Private columnPAYMENT_DEPOSIT As Global.System.Data.DataColumn
        Private columnPICKUP_DISTANCE As Global.System.Data.DataColumn
        Private columnPICKUP_RATE As Global.System.Data.DataColumn
        Private columnPO_NUMBER As Global.System.Data.DataColumn
        Private columnPRINT_AVR As Global.System.Data.DataColumn
        Private columnPRINT_NOCAS As Global.System.Data.DataColumn
        Private columnPRINT_NOI As Global.System.Data.DataColumn
        Private columnPRIVATE_TOW As Global.System.Data.DataColumn
        Private columnRELEASE_ALIAS As Global.System.Data.DataColumn
        Private columnRELEASE_DATE As Global.System.Data.DataColumn
        Private columnRELEASE_DRIVER_LICENSE As Global.System.Data.DataColumn
        Private columnRELEASE_NAME As Global.System.Data.DataColumn
        Private columnRELEASE_NAME_CITY As Global.System.Data.DataColumn
        Private columnRELEASE_NAME_PHONE As Global.System.Data.DataColumn
        Private columnRELEASE_NAME_STATE As Global.System.Data.DataColumn
        Private columnRELEASE_NAME_STREET As Global.System.Data.DataColumn
        Private columnRELEASE_NAME_ZIP As Global.System.Data.DataColumn
        Private columnREMOVE_INVENTORY As Global.System.Data.DataColumn
        Private columnREMOVE_STORAGE As Global.System.Data.DataColumn
        Private columnRFI As Global.System.Data.DataColumn
        Private columnRO_ADDRESS As Global.System.Data.DataColumn
        Private columnRO_CITY As Global.System.Data.DataColumn
        Private columnRO_NAME As Global.System.Data.DataColumn
        Private columnRO_PHONE As Global.System.Data.DataColumn
        Private columnRO_STATE As Global.System.Data.DataColumn
        Private columnRO_ZIP As Global.System.Data.DataColumn
        Private columnSALVAGE_VALUE As Global.System.Data.DataColumn
        Private columnSO_ADDRESS As Global.System.Data.DataColumn
        Private columnSO_CITY As Global.System.Data.DataColumn
        Private columnSO_NAME As Global.System.Data.DataColumn
        Private columnSO_PHONE As Global.System.Data.DataColumn
        Private columnSO_STATE As Global.System.Data.DataColumn
        Private columnSO_ZIP As Global.System.Data.DataColumn
        Private columnSTORAGE_LOT As Global.System.Data.DataColumn
        Private columnTAX_RATE As Global.System.Data.DataColumn
        Private columnTEMPLATE_NAME As Global.System.Data.DataColumn
        Private columnTRUCK_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_BODY As Global.System.Data.DataColumn
        Private columnVEHICLE_COLOR As Global.System.Data.DataColumn
        Private columnVEHICLE_DRIVER_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_DRIVER_STATE As Global.System.Data.DataColumn
        Private columnVEHICLE_ENGINE_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_NUMBER As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_STATE As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_TYPE As Global.System.Data.DataColumn
        Private columnVEHICLE_LICENSE_YEAR As Global.System.Data.DataColumn
        Private columnVEHICLE_MAKE As Global.System.Data.DataColumn
        Private columnVEHICLE_MODEL As Global.System.Data.DataColumn
        Private columnVEHICLE_VIN As Global.System.Data.DataColumn
        Private columnVEHICLE_YEAR As Global.System.Data.DataColumn
        ''' <summary>
        ''' The six time columns and two odometer columns are cached like the rest; the row class
        ''' below reads them as Date and Single.
        ''' </summary>
        Private columnCALL_TIME As Global.System.Data.DataColumn
        Private columnDROP_TIME_ACTUAL As Global.System.Data.DataColumn
        Private columnDROP_TIME_ESTIMATED As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_ACTUAL As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_ESTIMATED As Global.System.Data.DataColumn
        Private columnPICKUP_TIME_REQUESTED As Global.System.Data.DataColumn
        Private columnODOMETER_END As Global.System.Data.DataColumn
        Private columnODOMETER_START As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before BeginInit and InitClass, so the table already carries the name
        ''' that the set's InitVars searches for. Renaming it here without changing that lookup
        ''' would leave the set's cached field Nothing once InitVars runs, as it does after Clone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "tbl_TEMPLATE_IMPOUNDS"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Like every Column property here, this returns the cached DataColumn object, which can
        ''' index a row directly, as in row(table.ABANDONEDColumn), without matching a name string.
        ''' </summary>
        Public ReadOnly Property ABANDONEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnABANDONED
            End Get
        End Property

        Public ReadOnly Property AGENCY_DAILY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_DAILY_RATE
            End Get
        End Property

        Public ReadOnly Property AGENCY_HOURLY_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_HOURLY_RATE
            End Get
        End Property

        Public ReadOnly Property AGENCY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENCY_NAME
            End Get
        End Property

        Public ReadOnly Property AGENT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAGENT_NAME
            End Get
        End Property

        Public ReadOnly Property AUCTION_ADVERTISEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_ADVERTISED
            End Get
        End Property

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

        ''' <summary>
        ''' The AUCTION_NAME group (name, city, phone, state, street, zip) is six separate columns
        ''' rather than one address value, so each part is read and set on its own.
        ''' </summary>
        Public ReadOnly Property AUCTION_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUCTION_NAME
            End Get
        End Property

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

        Public ReadOnly Property AUTHORIZED_AGENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAUTHORIZED_AGENT
            End Get
        End Property

        Public ReadOnly Property AVR_RETURNEDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAVR_RETURNED
            End Get
        End Property

        Public ReadOnly Property BILLING_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBILLING_NAME
            End Get
        End Property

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

        Public ReadOnly Property COMMISSIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMISSION
            End Get
        End Property

        Public ReadOnly Property COMPANY_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMPANY_NAME
            End Get
        End Property

        Public ReadOnly Property COURT_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOURT_NAME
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

        ''' <summary>
        ''' IMPOUND_LOC and its city, street, state and zip parts are likewise five independent
        ''' columns; this class never splits or joins the address.
        ''' </summary>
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

        Public ReadOnly Property JUNKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJUNK
            End Get
        End Property

        ''' <summary>
        ''' LO_, RO_ and SO_ each have the same six columns (address, city, name, phone, state,
        ''' zip), listed alphabetically within each prefix rather than in address order.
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

        Public ReadOnly Property NO_STORAGE_LIMITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNO_STORAGE_LIMIT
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

        Public ReadOnly Property PAYMENT_DEPOSITColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAYMENT_DEPOSIT
            End Get
        End Property

        Public ReadOnly Property PICKUP_DISTANCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPICKUP_DISTANCE
            End Get
        End Property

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

        ''' <summary>
        ''' The RELEASE_ columns repeat the AUCTION_NAME layout and add RELEASE_ALIAS and
        ''' RELEASE_DATE, which are kept apart from the name parts.
        ''' </summary>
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

        Public ReadOnly Property SALVAGE_VALUEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSALVAGE_VALUE
            End Get
        End Property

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

        Public ReadOnly Property TAX_RATEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAX_RATE
            End Get
        End Property

        Public ReadOnly Property TEMPLATE_NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEMPLATE_NAME
            End Get
        End Property

        Public ReadOnly Property TRUCK_NUMBERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRUCK_NUMBER
            End Get
        End Property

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

        ''' <summary>
        ''' Counts the Rows collection, which still includes rows marked deleted until changes are
        ''' accepted, so it can exceed the number of rows a filtered view shows.
        ''' </summary>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Indexes Rows by position from 0 to Count minus 1; with three rows, Item(2) is the last
        ''' and Item(3) throws IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As tbl_TEMPLATE_IMPOUNDSRow
            Get
                ' The cast assumes every row in Rows is a tbl_TEMPLATE_IMPOUNDSRow; any other
                ' DataRow would throw InvalidCastException here.
                Return CType(Me.Rows(index), tbl_TEMPLATE_IMPOUNDSRow)
            End Get
        End Property

        ''' <summary>
        ''' Handlers receive a tbl_TEMPLATE_IMPOUNDSRowChangeEvent carrying the row and its
        ''' DataRowAction.
        ''' </summary>
        Public Event tbl_TEMPLATE_IMPOUNDSRowChanging As tbl_TEMPLATE_IMPOUNDSRowChangeEventHandler
    End Class

    Partial Public Class tbl_TEMPLATE_IMPOUNDSRow

        ''' <summary>
        ''' Row properties read and write by column name through the DataRow indexer. A misspelt
        ''' name therefore throws ArgumentException at run time rather than failing to compile, and
        ''' a DBNull field throws InvalidCastException on read.
        ''' </summary>
        Public Property VEHICLE_MAKE() As String
            Get
                Return Me("VEHICLE_MAKE")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_MAKE") = value
            End Set
        End Property

        Public Property VEHICLE_MODEL() As String
            Get
                Return Me("VEHICLE_MODEL")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_MODEL") = value
            End Set
        End Property

        Public Property VEHICLE_VIN() As String
            Get
                Return Me("VEHICLE_VIN")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_VIN") = value
            End Set
        End Property

        ''' <summary>
        ''' VEHICLE_YEAR is a String, so a value such as "1998" is stored as text and nothing here
        ''' checks that it is numeric.
        ''' </summary>
        Public Property VEHICLE_YEAR() As String
            Get
                Return Me("VEHICLE_YEAR")
            End Get
            Set(ByVal value As String)
                Me("VEHICLE_YEAR") = value
            End Set
        End Property

        ''' <summary>
        ''' Date is a value type, so an unset call time cannot come back as Nothing: DBNull makes
        ''' the getter throw, and code that may meet an empty field has to test it for null before
        ''' reading.
        ''' </summary>
        Public Property CALL_TIME() As Date
            Get
                Return Me("CALL_TIME")
            End Get
            Set(ByVal value As Date)
                Me("CALL_TIME") = value
            End Set
        End Property

        ''' <summary>
        ''' Actual and estimated drop times are stored independently; neither setter compares one
        ''' with the other or with the pickup times.
        ''' </summary>
        Public Property DROP_TIME_ACTUAL() As Date
            Get
                Return Me("DROP_TIME_ACTUAL")
            End Get
            Set(ByVal value As Date)
                Me("DROP_TIME_ACTUAL") = value
            End Set
        End Property

        Public Property DROP_TIME_ESTIMATED() As Date
            Get
                Return Me("DROP_TIME_ESTIMATED")
            End Get
            Set(ByVal value As Date)
                Me("DROP_TIME_ESTIMATED") = value
            End Set
        End Property

        ''' <summary>
        ''' The three pickup times (actual, estimated, requested) follow the same pattern: whole
        ''' Date values, time of day included, stored as given.
        ''' </summary>
        Public Property PICKUP_TIME_ACTUAL() As Date
            Get
                Return Me("PICKUP_TIME_ACTUAL")
            End Get
            Set(ByVal value As Date)
                Me("PICKUP_TIME_ACTUAL") = value
            End Set
        End Property

        Public Property PICKUP_TIME_ESTIMATED() As Date
            Get
                Return Me("PICKUP_TIME_ESTIMATED")
            End Get
            Set(ByVal value As Date)
                Me("PICKUP_TIME_ESTIMATED") = value
            End Set
        End Property

        Public Property PICKUP_TIME_REQUESTED() As Date
            Get
                Return Me("PICKUP_TIME_REQUESTED")
            End Get
            Set(ByVal value As Date)
                Me("PICKUP_TIME_REQUESTED") = value
            End Set
        End Property

        ''' <summary>
        ''' Single holds whole readings exactly only up to 16,777,216 and approximates fractions, so
        ''' a reading of 123456.7 is stored as 123456.703125.
        ''' </summary>
        Public Property ODOMETER_END() As Single
            Get
                Return Me("ODOMETER_END")
            End Get
            Set(ByVal value As Single)
                Me("ODOMETER_END") = value
            End Set
        End Property

        ''' <summary>
        ''' The start reading is independent of the end reading; neither setter requires
        ''' ODOMETER_START to be below ODOMETER_END.
        ''' </summary>
        Public Property ODOMETER_START() As Single
            Get
                Return Me("ODOMETER_START")
            End Get
            Set(ByVal value As Single)
                Me("ODOMETER_START") = value
            End Set
        End Property
    End Class
End Class
