''' <summary>
''' Defines the object model that XmlSerializer reads and writes for a batch of orders. The root
''' holds an array of order records, and each record is written as a repeated child element of the
''' root. Each order carries routing, account, report and purpose settings, plus up to three
''' optional sub-records that hold search or calculation inputs as plain strings and enums. Every
''' property is a bare get/set over a private field, so no member validates a value or links one
''' field to another. XML shape follows property names and attributes, while the binary
''' serialization enabled by Serializable follows the private field names.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 System.Xml.Serialization.XmlRootAttribute(IsNullable:=true, Namespace:="http://ellatro.com")>  _
Public Class DL_Orders
    
    ''' <summary>
    ''' Backing array for DL_Order. It is Nothing until assigned, and while it is Nothing no order
    ''' elements are written. The array reference is stored as given, so a caller that keeps the
    ''' same array and edits its items changes this object's contents too.
    ''' </summary>
    Private dL_OrderField() As DL_OrdersDL_Order
    
    ''' <summary>
    ''' XmlElement is placed on an array, so each item is written as its own DL_Order element
    ''' directly under the root, with no wrapping list element; three orders produce three sibling
    ''' DL_Order elements. Unqualified form keeps those child elements out of the root's namespace,
    ''' so a reader must match them without it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("DL_Order", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
    Public Property DL_Order() As DL_OrdersDL_Order()
        Get
            Return Me.dL_OrderField
        End Get
        Set
            Me.dL_OrderField = value
        End Set
    End Property
    
    ''' <summary>
    ''' One order record. Each property marked Unqualified is written as a child element outside the
    ''' root namespace, and its element name is the property name. A string property left at Nothing
    ''' is omitted from the output. A value-type property has no companion Specified flag and no
    ''' DefaultValue attribute, so it is written every time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Class DL_OrdersDL_Order
        
        ''' <summary>
        ''' Account and user identifiers for the two ends of the order. As strings they are written
        ''' verbatim, with no trimming or format checks, and are left out when Nothing.
        ''' </summary>
        Private destAcctIDField As String
        
        Private destUserIDField As String
        
        Private sourceAcctIDField As String
        
        Private sourceUserIDField As String
        
        ''' <summary>
        ''' Enum-typed fields start at the member whose value is 0, so an order built without
        ''' setting them still carries a concrete choice. For example, a route that is never
        ''' assigned writes CI.
        ''' </summary>
        Private sourceRouteField As SourceRoute
        
        Private destRouteField As DestRoute
        
        ''' <summary>
        ''' Free-text pass-through values. They are held and emitted unchanged, and nothing here
        ''' relates Quoteback to Quoteback2.
        ''' </summary>
        Private quotebackField As String
        
        Private quoteback2Field As String
        
        Private sourceField As String
        
        Private versionField As String
        
        Private faxNumField As String
        
        Private requesterCodeField As String
        
        Private orderIDField As String
        
        Private stateField As String
        
        Private processTypeField As ProcessType
        
        Private productCodeField As ProductCode
        
        Private reportTypeField As ReportType
        
        Private reportStyleField As ReportStyle
        
        ''' <summary>
        ''' Defaults to False. As a value type it is serialized even when never assigned.
        ''' </summary>
        Private sanitizeField As Boolean
        
        Private historyField As HistoryType
        
        Private purposeCodeField As PurposeCode
        
        ''' <summary>
        ''' The xx-prefixed fields back the two properties excluded from XML. Binary serialization
        ''' copies fields, so these values survive it, but an XML round trip drops them.
        ''' </summary>
        Private xxOrderSourceField As OrderSource
        
        Private xxReportFieldField As String
        
        ''' <summary>
        ''' The three sub-record references are independent. Any or all of them may be Nothing, and
        ''' each one left Nothing is absent from the XML.
        ''' </summary>
        Private dLOrderField As DL_OrdersDL_OrderDLOrder
        
        Private vROrderField As DL_OrdersDL_OrderVROrder
        
        Private rCOrderField As DL_OrdersDL_OrderRCOrder
        
        ''' <summary>
        ''' Written as a DestAcctID element. When the value is Nothing the element is suppressed
        ''' entirely, so on reading the property stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property DestAcctID() As String
            Get
                Return Me.destAcctIDField
            End Get
            Set
                Me.destAcctIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property DestUserID() As String
            Get
                Return Me.destUserIDField
            End Get
            Set
                Me.destUserIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Source-side counterpart of DestAcctID. The source and destination pairs are stored
        ''' separately and are never compared with each other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SourceAcctID() As String
            Get
                Return Me.sourceAcctIDField
            End Get
            Set
                Me.sourceAcctIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SourceUserID() As String
            Get
                Return Me.sourceUserIDField
            End Get
            Set
                Me.sourceUserIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Value-type enum property, so the element is always emitted. The text is the member name:
        ''' a field holding 2 writes FI, and reading FI sets it back to 2.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property SourceRoute() As SourceRoute
            Get
                Return Me.sourceRouteField
            End Get
            Set
                Me.sourceRouteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same rules as SourceRoute. A value that was never assigned writes CO, and
        ''' incoming XML text that matches no member name makes deserialization fail.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property DestRoute() As DestRoute
            Get
                Return Me.destRouteField
            End Get
            Set
                Me.destRouteField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Quoteback2() As String
            Get
                Return Me.quoteback2Field
            End Get
            Set
                Me.quoteback2Field = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain text with no fixed set of values, unlike the enum-typed route properties.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Source() As String
            Get
                Return Me.sourceField
            End Get
            Set
                Me.sourceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as a string, so no numeric comparison or format rule applies to it here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored exactly as entered, with no digit or length check in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property FaxNum() As String
            Get
                Return Me.faxNumField
            End Get
            Set
                Me.faxNumField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property RequesterCode() As String
            Get
                Return Me.requesterCodeField
            End Get
            Set
                Me.requesterCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This class neither generates nor checks the identifier, so two DL_Order items with the
        ''' same OrderID are accepted side by side.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property OrderID() As String
            Get
                Return Me.orderIDField
            End Get
            Set
                Me.orderIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free text rather than an enum, so any value round-trips unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only OL and OV exist. The default 0 writes OL.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property ProcessType() As ProcessType
            Get
                Return Me.processTypeField
            End Get
            Set
                Me.processTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized as one of DL, VR, RC or SR. Setting it does not create, clear or check
        ''' DLOrder, VROrder or RCOrder, so the sub-records present can disagree with it. With no
        ''' assignment it writes DL.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property ProductCode() As ProductCode
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When unset it writes Standard, the member numbered 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property ReportType() As ReportType
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When unset it writes XML, the member numbered 0. Otherwise it writes HTML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property ReportStyle() As ReportStyle
            Get
                Return Me.reportStyleField
            End Get
            Set
                Me.reportStyleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written as the text true or false. When reading, XmlSerializer also accepts 1 and 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Sanitize() As Boolean
            Get
                Return Me.sanitizeField
            End Get
            Set
                Me.sanitizeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element is named History even though its type is HistoryType. A value of 3 is
        ''' written as Y99, because XML carries the member name rather than the number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property History() As HistoryType
            Get
                Return Me.historyField
            End Get
            Set
                Me.historyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When unset it writes INS, the member numbered 0. The EMP member here belongs to
        ''' PurposeCode and is numbered 1, while HistoryType.EMP is numbered 4, so the two cannot be
        ''' cast into each other by number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property PurposeCode() As PurposeCode
            Get
                Return Me.purposeCodeField
            End Get
            Set
                Me.purposeCodeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore drops this property from XML in both directions. A freshly deserialized order
        ''' therefore holds NEW, the 0 member, whatever the sender had set.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property OrderSource() As OrderSource
            Get
                Return Me.xxOrderSourceField
            End Get
            Set
                Me.xxOrderSourceField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also excluded from XML. After XML deserialization it is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ReportField() As String
            Get
                Return Me.xxReportFieldField
            End Get
            Set
                Me.xxReportFieldField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional sub-record. If it is Nothing the element is omitted, and if the element is
        ''' missing on reading the property stays Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property DLOrder() As DL_OrdersDL_OrderDLOrder
            Get
                Return Me.dLOrderField
            End Get
            Set
                Me.dLOrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Optional sub-record that carries VIN and plate inputs. It is serialized only when it is
        ''' not Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property VROrder() As DL_OrdersDL_OrderVROrder
            Get
                Return Me.vROrderField
            End Get
            Set
                Me.vROrderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Its class carries no XML attributes, so its child elements take their default names,
        ''' which are the property names, such as RCVIN.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property RCOrder() As DL_OrdersDL_OrderRCOrder
            Get
                Return Me.rCOrderField
            End Get
            Set
                Me.rCOrderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Search inputs for the DLOrder sub-record. Its properties carry XmlElement with no Form
    ''' setting, unlike the parent order's properties, which are set to Unqualified.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Class DL_OrdersDL_OrderDLOrder
        
        ''' <summary>
        ''' Holds BestWay, the member numbered 0, until assigned.
        ''' </summary>
        Private dLSearchTypeField As DLSearchTypes
        
        Private dLNumField As String
        
        Private fNameField As String
        
        Private mNameField As String
        
        Private lNameField As String
        
        Private dOBField As String
        
        Private nAICField As String
        
        Private genderField As String
        
        ''' <summary>
        ''' Always emitted as a member name such as ByName. The other fields are strings, so this
        ''' class does not enforce which of them a given search type needs.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property DLSearchType() As DLSearchTypes
            Get
                Return Me.dLSearchTypeField
            End Get
            Set
                Me.dLSearchTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Omitted from the XML when Nothing; otherwise written unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property DLNum() As String
            Get
                Return Me.dLNumField
            End Get
            Set
                Me.dLNumField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The three name parts are separate strings. No joining, trimming or casing is applied to
        ''' them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property FName() As String
            Get
                Return Me.fNameField
            End Get
            Set
                Me.fNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property MName() As String
            Get
                Return Me.mNameField
            End Get
            Set
                Me.mNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property LName() As String
            Get
                Return Me.lNameField
            End Get
            Set
                Me.lNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Held as a string rather than a Date, so its format is whatever the caller supplies, and
        ''' it is never parsed here.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property DOB() As String
            Get
                Return Me.dOBField
            End Get
            Set
                Me.dOBField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored and emitted exactly as given.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property NAIC() As String
            Get
                Return Me.nAICField
            End Get
            Set
                Me.nAICField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A string rather than an enum, so any code passes through unchecked.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property Gender() As String
            Get
                Return Me.genderField
            End Get
            Set
                Me.genderField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Search inputs for the VROrder sub-record. Unlike its sibling classes, it sets the Namespace
    ''' argument of its XmlType attribute explicitly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="")>  _
    Public Class DL_OrdersDL_OrderVROrder
        
        ''' <summary>
        ''' Holds BestWay, the member numbered 0, until assigned.
        ''' </summary>
        Private vRSearchTypeField As VRSearchTypes
        
        Private vINField As String
        
        Private plateField As String
        
        Private makeField As String
        
        Private yearField As String
        
        Private plateTypeField As String
        
        Private asOfDateField As String
        
        Private plateExpireField As String
        
        Private orderRegCalcField As String
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property VRSearchType() As VRSearchTypes
            Get
                Return Me.vRSearchTypeField
            End Get
            Set
                Me.vRSearchTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Not checked for length or characters in this class.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property VIN() As String
            Get
                Return Me.vINField
            End Get
            Set
                Me.vINField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property Plate() As String
            Get
                Return Me.plateField
            End Get
            Set
                Me.plateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property Make() As String
            Get
                Return Me.makeField
            End Get
            Set
                Me.makeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text, so the value is never range-checked or converted to a number.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property Year() As String
            Get
                Return Me.yearField
            End Get
            Set
                Me.yearField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property PlateType() As String
            Get
                Return Me.plateTypeField
            End Get
            Set
                Me.plateTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Dates in this class are strings, so no culture or format conversion happens on reading
        ''' or writing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property AsOfDate() As String
            Get
                Return Me.asOfDateField
            End Get
            Set
                Me.asOfDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property PlateExpire() As String
            Get
                Return Me.plateExpireField
            End Get
            Set
                Me.plateExpireField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A string rather than a Boolean, so any text is accepted and round-trips unchanged.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute()>  _
        Public Property OrderRegCalc() As String
            Get
                Return Me.orderRegCalcField
            End Get
            Set
                Me.orderRegCalcField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Calculation inputs for the RCOrder sub-record, all stored as strings. With no XML attributes
    ''' on the class, XmlSerializer still writes every public read/write property as an element
    ''' named after that property. Renaming a property therefore changes the element name, while
    ''' renaming an m_ field affects only binary-serialized data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Class DL_OrdersDL_OrderRCOrder
        
        ''' <summary>
        ''' The m_ field names matter to binary serialization only; the XML uses the property names.
        ''' </summary>
        Private m_RCVIN As String
        
        Private m_RCPlate As String
        
        Private m_VRSearchID As String
        
        Private m_RCProcessDate As String
        
        Private m_RCTotalLossDate As String
        
        Private m_RCVehType As String
        
        Private m_RCCounty As String
        
        Private m_RCZipCode As String
        
        Private m_RCCity As String
        
        Private m_RCModelYear As String
        
        Private m_RCMotivePower As String
        
        Private m_RCFirstOperatedDate As String
        
        Private m_RCAcquiredPurchaseDate As String
        
        Private m_RCTaxPaidToOtherState As String
        
        Private m_RCPurchPriceMarketValue As String
        
        Private m_RCWeightType As String
        
        Private m_RCExpirationDate As String
        
        Private m_RCTrailerType As String
        
        Private m_RCNumAxles As String
        
        Private m_RCUnladenWeight As String
        
        Private m_RCGrossVehicleWeight As String
        
        Private m_RCAsteriskYear As String
        
        Private m_RCVLFClassCode As String
        
        Private m_RCPlateType As String
        
        Private m_RCSpecPlateToken As String
        
        Private m_RCSPPlateExpire As String
        
        Private m_RCSpecPlateNumTransfer As String
        
        Private m_RCSpecPlateUsedBefore As String
        
        Private m_RCIsNonOp As String
        
        Private m_RCNonOpDate As String
        
        Private m_RCOwnerTypeToken As String
        
        Private m_RCBuyerTypeToken As String
        
        Private m_RCOutOfStateVehicle As String
        
        Private m_RCVehicleStolen As String
        
        Private m_RCSoldAfterRegistration As String
        
        Private m_RCDealerInventoryDate As String
        
        Private m_RCDuplicateTitle As String
        
        Private m_RCSubstitutePlate As String
        
        Private m_RCReposessed As String
        
        Private m_RCJunk As String
        
        Private m_RCIsDUI As String
        
        Private m_RCRegisteredOwner As String
        
        Private m_RCLegalOwner As String
        
        ''' <summary>
        ''' Written as an RCVIN element, or omitted when Nothing.
        ''' </summary>
        Public Property RCVIN() As String
            Get
                Return Me.m_RCVIN
            End Get
            Set
                Me.m_RCVIN = value
            End Set
        End Property
        
        Public Property RCPlate() As String
            Get
                Return Me.m_RCPlate
            End Get
            Set
                Me.m_RCPlate = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike its neighbours, this name has no RC prefix, and the element is written as
        ''' VRSearchID.
        ''' </summary>
        Public Property VRSearchID() As String
            Get
                Return Me.m_VRSearchID
            End Get
            Set
                Me.m_VRSearchID = value
            End Set
        End Property
        
        ''' <summary>
        ''' None of the date-like strings in this class is parsed or compared with another, so their
        ''' order and format are not checked here.
        ''' </summary>
        Public Property RCProcessDate() As String
            Get
                Return Me.m_RCProcessDate
            End Get
            Set
                Me.m_RCProcessDate = value
            End Set
        End Property
        
        Public Property RCTotalLossDate() As String
            Get
                Return Me.m_RCTotalLossDate
            End Get
            Set
                Me.m_RCTotalLossDate = value
            End Set
        End Property
        
        Public Property RCVehType() As String
            Get
                Return Me.m_RCVehType
            End Get
            Set
                Me.m_RCVehType = value
            End Set
        End Property
        
        Public Property RCCounty() As String
            Get
                Return Me.m_RCCounty
            End Get
            Set
                Me.m_RCCounty = value
            End Set
        End Property
        
        Public Property RCZipCode() As String
            Get
                Return Me.m_RCZipCode
            End Get
            Set
                Me.m_RCZipCode = value
            End Set
        End Property
        
        Public Property RCCity() As String
            Get
                Return Me.m_RCCity
            End Get
            Set
                Me.m_RCCity = value
            End Set
        End Property
        
        Public Property RCModelYear() As String
            Get
                Return Me.m_RCModelYear
            End Get
            Set
                Me.m_RCModelYear = value
            End Set
        End Property
        
        Public Property RCMotivePower() As String
            Get
                Return Me.m_RCMotivePower
            End Get
            Set
                Me.m_RCMotivePower = value
            End Set
        End Property
        
        Public Property RCFirstOperatedDate() As String
            Get
                Return Me.m_RCFirstOperatedDate
            End Get
            Set
                Me.m_RCFirstOperatedDate = value
            End Set
        End Property
        
        Public Property RCAcquiredPurchaseDate() As String
            Get
                Return Me.m_RCAcquiredPurchaseDate
            End Get
            Set
                Me.m_RCAcquiredPurchaseDate = value
            End Set
        End Property
        
        ''' <summary>
        ''' Flag-like values in this class are strings rather than Booleans, so the accepted
        ''' spellings are set by whatever consumes them.
        ''' </summary>
        Public Property RCTaxPaidToOtherState() As String
            Get
                Return Me.m_RCTaxPaidToOtherState
            End Get
            Set
                Me.m_RCTaxPaidToOtherState = value
            End Set
        End Property
        
        ''' <summary>
        ''' A money amount held as text. Digits, separators and currency symbols pass through as
        ''' supplied.
        ''' </summary>
        Public Property RCPurchPriceMarketValue() As String
            Get
                Return Me.m_RCPurchPriceMarketValue
            End Get
            Set
                Me.m_RCPurchPriceMarketValue = value
            End Set
        End Property
        
        Public Property RCWeightType() As String
            Get
                Return Me.m_RCWeightType
            End Get
            Set
                Me.m_RCWeightType = value
            End Set
        End Property
        
        Public Property RCExpirationDate() As String
            Get
                Return Me.m_RCExpirationDate
            End Get
            Set
                Me.m_RCExpirationDate = value
            End Set
        End Property
        
        Public Property RCTrailerType() As String
            Get
                Return Me.m_RCTrailerType
            End Get
            Set
                Me.m_RCTrailerType = value
            End Set
        End Property
        
        ''' <summary>
        ''' A count held as text: an axle count of 3 arrives as the string "3", and nothing here
        ''' rejects non-numeric text.
        ''' </summary>
        Public Property RCNumAxles() As String
            Get
                Return Me.m_RCNumAxles
            End Get
            Set
                Me.m_RCNumAxles = value
            End Set
        End Property
        
        ''' <summary>
        ''' Weights are strings, so units and rounding are whatever the caller put in.
        ''' </summary>
        Public Property RCUnladenWeight() As String
            Get
                Return Me.m_RCUnladenWeight
            End Get
            Set
                Me.m_RCUnladenWeight = value
            End Set
        End Property
        
        Public Property RCGrossVehicleWeight() As String
            Get
                Return Me.m_RCGrossVehicleWeight
            End Get
            Set
                Me.m_RCGrossVehicleWeight = value
            End Set
        End Property
        
        Public Property RCAsteriskYear() As String
            Get
                Return Me.m_RCAsteriskYear
            End Get
            Set
                Me.m_RCAsteriskYear = value
            End Set
        End Property
        
        Public Property RCVLFClassCode() As String
            Get
                Return Me.m_RCVLFClassCode
            End Get
            Set
                Me.m_RCVLFClassCode = value
            End Set
        End Property
        
        Public Property RCPlateType() As String
            Get
                Return Me.m_RCPlateType
            End Get
            Set
                Me.m_RCPlateType = value
            End Set
        End Property
        
        Public Property RCSpecPlateToken() As String
            Get
                Return Me.m_RCSpecPlateToken
            End Get
            Set
                Me.m_RCSpecPlateToken = value
            End Set
        End Property
        
        Public Property RCSPPlateExpire() As String
            Get
                Return Me.m_RCSPPlateExpire
            End Get
            Set
                Me.m_RCSPPlateExpire = value
            End Set
        End Property
        
        Public Property RCSpecPlateNumTransfer() As String
            Get
                Return Me.m_RCSpecPlateNumTransfer
            End Get
            Set
                Me.m_RCSpecPlateNumTransfer = value
            End Set
        End Property
        
        Public Property RCSpecPlateUsedBefore() As String
            Get
                Return Me.m_RCSpecPlateUsedBefore
            End Get
            Set
                Me.m_RCSpecPlateUsedBefore = value
            End Set
        End Property
        
        ''' <summary>
        ''' A yes/no style value stored as a string, paired with RCNonOpDate. Nothing in this class
        ''' requires the date to be present when the flag is set.
        ''' </summary>
        Public Property RCIsNonOp() As String
            Get
                Return Me.m_RCIsNonOp
            End Get
            Set
                Me.m_RCIsNonOp = value
            End Set
        End Property
        
        Public Property RCNonOpDate() As String
            Get
                Return Me.m_RCNonOpDate
            End Get
            Set
                Me.m_RCNonOpDate = value
            End Set
        End Property
        
        ''' <summary>
        ''' Token fields hold text codes. No enum in this file is bound to them.
        ''' </summary>
        Public Property RCOwnerTypeToken() As String
            Get
                Return Me.m_RCOwnerTypeToken
            End Get
            Set
                Me.m_RCOwnerTypeToken = value
            End Set
        End Property
        
        Public Property RCBuyerTypeToken() As String
            Get
                Return Me.m_RCBuyerTypeToken
            End Get
            Set
                Me.m_RCBuyerTypeToken = value
            End Set
        End Property
        
        Public Property RCOutOfStateVehicle() As String
            Get
                Return Me.m_RCOutOfStateVehicle
            End Get
            Set
                Me.m_RCOutOfStateVehicle = value
            End Set
        End Property
        
        Public Property RCVehicleStolen() As String
            Get
                Return Me.m_RCVehicleStolen
            End Get
            Set
                Me.m_RCVehicleStolen = value
            End Set
        End Property
        
        Public Property RCSoldAfterRegistration() As String
            Get
                Return Me.m_RCSoldAfterRegistration
            End Get
            Set
                Me.m_RCSoldAfterRegistration = value
            End Set
        End Property
        
        Public Property RCDealerInventoryDate() As String
            Get
                Return Me.m_RCDealerInventoryDate
            End Get
            Set
                Me.m_RCDealerInventoryDate = value
            End Set
        End Property
        
        Public Property RCDuplicateTitle() As String
            Get
                Return Me.m_RCDuplicateTitle
            End Get
            Set
                Me.m_RCDuplicateTitle = value
            End Set
        End Property
        
        Public Property RCSubstitutePlate() As String
            Get
                Return Me.m_RCSubstitutePlate
            End Get
            Set
                Me.m_RCSubstitutePlate = value
            End Set
        End Property
        
        Public Property RCReposessed() As String
            Get
                Return Me.m_RCReposessed
            End Get
            Set
                Me.m_RCReposessed = value
            End Set
        End Property
        
        Public Property RCJunk() As String
            Get
                Return Me.m_RCJunk
            End Get
            Set
                Me.m_RCJunk = value
            End Set
        End Property
        
        Public Property RCIsDUI() As String
            Get
                Return Me.m_RCIsDUI
            End Get
            Set
                Me.m_RCIsDUI = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each owner is a single string that is not split into parts, unlike the FName, MName and
        ''' LName fields of the DLOrder sub-record.
        ''' </summary>
        Public Property RCRegisteredOwner() As String
            Get
                Return Me.m_RCRegisteredOwner
            End Get
            Set
                Me.m_RCRegisteredOwner = value
            End Set
        End Property
        
        Public Property RCLegalOwner() As String
            Get
                Return Me.m_RCLegalOwner
            End Get
            Set
                Me.m_RCLegalOwner = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlSerializer writes the member name, so renaming a member changes the XML. Changing an
    ''' explicit number affects only numeric casts and binary-serialized data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum DLSearchTypes
        
        ''' <summary>
        ''' Value 0, and so the default for any field of this type left unset.
        ''' </summary>
        BestWay = 0
        
        ByLicense = 1
        
        ByName = 2
        
        ByDOB = 3
    End Enum
    
    ''' <summary>
    ''' Four members numbered 0 to 3. The 0 member, CO, is what an unassigned route writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum DestRoute
        
        CO = 0
        
        BO = 1
        
        FO = 2
        
        EO = 3
    End Enum
    
    ''' <summary>
    ''' Twelve members numbered 0 to 11 without gaps. XML carries the name, so a value of 10 is
    ''' written as TL.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum HistoryType
        
        Y3 = 0
        
        Y5 = 1
        
        Y7 = 2
        
        Y99 = 3
        
        EMP = 4
        
        CH = 5
        
        RR = 6
        
        NR = 7
        
        SU = 8
        
        SN = 9
        
        TL = 10
        
        PU = 11
    End Enum
    
    ''' <summary>
    ''' In this file this enum appears only behind the XML-ignored OrderSource property, so its
    ''' values live only in memory and in binary serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum OrderSource
        
        ''' <summary>
        ''' The brackets escape the VB keyword New. The member name, and so its XML text, is NEW.
        ''' </summary>
        [NEW] = 0
        
        DUPLICATE = 1
        
        RATER = 2
    End Enum
    
    ''' <summary>
    ''' Two members. The default 0 is OL.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum ProcessType
        
        OL = 0
        
        OV = 1
    End Enum
    
    ''' <summary>
    ''' Four members numbered 0 to 3. An unset ProductCode writes DL.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum ProductCode
        
        DL = 0
        
        VR = 1
        
        RC = 2
        
        SR = 3
    End Enum
    
    ''' <summary>
    ''' Nineteen members numbered 0 to 18 without gaps. A value of 18 is written as REPO, and an
    ''' unset field writes INS.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum PurposeCode
        
        INS = 0
        
        EMP = 1
        
        RESELLE = 2
        
        RESELLI = 3
        
        IDCHK = 4
        
        RENT = 5
        
        STATUS = 6
        
        AGENT = 7
        
        LAW = 8
        
        MISC = 9
        
        TRANS = 10
        
        FINANCE = 11
        
        ELP = 12
        
        JUNK = 13
        
        SALVAGE = 14
        
        TRADE = 15
        
        RENEWAL = 16
        
        UNREG = 17
        
        REPO = 18
    End Enum
    
    ''' <summary>
    ''' Five members numbered 0 to 4. InStateDealer, the 0 member, is the default for an unset field
    ''' of this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum RCCalcAcquiredFromTypes
        
        InStateDealer = 0
        
        PrivateParty = 1
        
        Gift = 2
        
        OutStateDealer = 3
        
        FamilyTransfer = 4
    End Enum
    
    ''' <summary>
    ''' Numbering starts at 1, so a field of this type left at its default 0 matches no member name.
    ''' RegRenewal is 1 and PurchaseUsed is 6.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum RCCalcType
        
        RegRenewal = 1
        
        NonResident = 2
        
        SaleUsed = 3
        
        SaleNew = 4
        
        TotalLoss = 5
        
        PurchaseUsed = 6
    End Enum
    
    ''' <summary>
    ''' Unlike the other enums, this one has no XmlType attribute, so its XML type name falls back
    ''' to the enum's own name. Member names are still what gets written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute()>  _
    Public Enum RCMotivePowerType
        
        Gas = 0
        
        Diesel = 1
        
        Electric = 2
        
        NaturalGas = 3
        
        Hybrid = 4
        
        Propane = 5
    End Enum
    
    ''' <summary>
    ''' Two members. XML, numbered 0, is the default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum ReportStyle
        
        XML = 0
        
        HTML = 1
    End Enum
    
    ''' <summary>
    ''' Three members numbered 0 to 2. Standard is the default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum ReportType
        
        Standard = 0
        
        Combined = 1
        
        DLXML = 2
    End Enum
    
    ''' <summary>
    ''' Has the same count and numbering as DestRoute, but the names differ, so a value cannot move
    ''' between the two by name. A numeric cast of 1 gives BI here and BO in DestRoute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute()>  _
    Public Enum SourceRoute
        
        CI = 0
        
        BI = 1
        
        FI = 2
        
        EI = 3
    End Enum
    
    ''' <summary>
    ''' Shares BestWay = 0 as its default with DLSearchTypes. Like the VROrder sub-record class, it
    ''' sets the Namespace argument of its XmlType attribute explicitly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="")>  _
    Public Enum VRSearchTypes
        
        BestWay = 0
        
        ByVIN = 1
        
        ByPlate = 2
    End Enum
End Class
