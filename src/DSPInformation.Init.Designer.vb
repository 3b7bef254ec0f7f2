Option Strict Off
Option Explicit On
Imports System.Web.Services.Protocols
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Text
Imports System.Data.OleDb
Imports System.Drawing
Imports Telerik.WinControls

Partial Public Class DSPInformation
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DSPInformation))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DSPpnlBase1 = New System.Windows.Forms.Panel()
        Me.tbcMain = New System.Windows.Forms.TabControl()
        Me.TPTowInfo = New System.Windows.Forms.TabPage()
        Me.TOWbtnPrintDispatch = New System.Windows.Forms.Button()
        Me.TOWgbxReportingCodes = New System.Windows.Forms.GroupBox()
        Me.TOWlblDataCondition = New System.Windows.Forms.Label()
        Me.DS_tbl_RC_DATA1 = New TowAdmin.DS_tbl_RC_DATA()
        Me.TOWlblCondition = New System.Windows.Forms.Label()
        Me.TOWcboCondition = New System.Windows.Forms.ComboBox()
        Me.TOWchkHasKeys = New System.Windows.Forms.CheckBox()
        Me.TOWlblDataPDCode = New System.Windows.Forms.Label()
        Me.DS_tbl_REPORT_CODES3 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.TOWlblDataAccountRef = New System.Windows.Forms.Label()
        Me.DS_tbl_REPORT_CODES1 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.TOWlblDataReasonCode = New System.Windows.Forms.Label()
        Me.DS_tbl_REPORT_CODES2 = New TowAdmin.DS_tbl_REPORT_CODES()
        Me.TOWchkPDCode = New System.Windows.Forms.CheckBox()
        Me.TOWchkReasonCode = New System.Windows.Forms.CheckBox()
        Me.TOWchkAccountRef = New System.Windows.Forms.CheckBox()
        Me.TOWcboPDCode = New System.Windows.Forms.ComboBox()
        Me.TOWcboReasonCode = New System.Windows.Forms.ComboBox()
        Me.TOWcboAccountRef = New System.Windows.Forms.ComboBox()
        Me.TOWtxtPDCode = New System.Windows.Forms.TextBox()
        Me.TOWlblPDCode = New System.Windows.Forms.Label()
        Me.TOWtxtZone = New System.Windows.Forms.TextBox()
        Me.TOWlblZone = New System.Windows.Forms.Label()
        Me.TOWtxtDept = New System.Windows.Forms.TextBox()
        Me.TOWlblDept = New System.Windows.Forms.Label()
        Me.TOWtxtAccountRef = New System.Windows.Forms.TextBox()
        Me.TOWlblAccountRef = New System.Windows.Forms.Label()
        Me.TOWtxtReasonCode = New System.Windows.Forms.TextBox()
        Me.TOWlblReasonCode = New System.Windows.Forms.Label()
        Me.TOWbtnSendDispatch = New System.Windows.Forms.Button()
        Me.TOWpnlComments = New System.Windows.Forms.Panel()
        Me.TOWgbxOdometer = New System.Windows.Forms.GroupBox()
        Me.TOWlblOdometerEnd = New System.Windows.Forms.Label()
        Me.TOWtxtOdometerEnd = New System.Windows.Forms.TextBox()
        Me.DS_tbl_DISPATCH1 = New TowAdmin.DS_tbl_DISPATCH()
        Me.TOWtxtOdometerStart = New System.Windows.Forms.TextBox()
        Me.TOWlblOdometerStart = New System.Windows.Forms.Label()
        Me.TOWgbxReceiptComments = New System.Windows.Forms.GroupBox()
        Me.TOWtxtReceiptComments = New System.Windows.Forms.TextBox()
        Me.TOWgbxComments = New System.Windows.Forms.GroupBox()
        Me.TOWtxtTowMethod = New System.Windows.Forms.TextBox()
        Me.TOWlblTowMethod = New System.Windows.Forms.Label()
        Me.TOWtxtComments = New System.Windows.Forms.TextBox()
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.TOWpnlInfo = New System.Windows.Forms.Panel()
        Me.TOWlblAgentNameData = New System.Windows.Forms.Label()
        Me.DS_tbl_PROPERTY1 = New TowAdmin.DS_tbl_PROPERTY()
        Me.TOWlblTruckNumberData = New System.Windows.Forms.Label()
        Me.DS_tbl_TRUCK1 = New TowAdmin.DS_tbl_TRUCK()
        Me.TOWlblTruckNumber = New System.Windows.Forms.Label()
        Me.TOWlblDailyRateData = New System.Windows.Forms.Label()
        Me.DS_tbl_AGENCY1 = New TowAdmin.DS_tbl_AGENCY()
        Me.TOWlblHourlyRateData = New System.Windows.Forms.Label()
        Me.TOWlblAgencyNameData = New System.Windows.Forms.Label()
        Me.TOWgbxDateLoc = New System.Windows.Forms.GroupBox()
        Me.TOWchkDriver = New System.Windows.Forms.CheckBox()
        Me.txtDistanceCharged = New System.Windows.Forms.TextBox()
        Me.txtDistanceTraveled = New System.Windows.Forms.TextBox()
        Me.TOWlblDriverName = New System.Windows.Forms.Label()
        Me.TOWlblDriverNameData = New System.Windows.Forms.Label()
        Me.DS_tbl_EMPLOYEE1 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.lblDistanceCharged = New System.Windows.Forms.Label()
        Me.lblDistanceTraveled = New System.Windows.Forms.Label()
        Me.TOWbtnDistance = New System.Windows.Forms.Button()
        Me.TOWcboDriver = New System.Windows.Forms.ComboBox()
        Me.TOWcboTruck = New System.Windows.Forms.ComboBox()
        Me.TOWtxtTaxRate = New System.Windows.Forms.TextBox()
        Me.TOWlblTaxRateText = New System.Windows.Forms.Label()
        Me.TOWchkTestMsg = New System.Windows.Forms.CheckBox()
        Me.TOWbtnDirections = New System.Windows.Forms.Button()
        Me.TOWchkTruck = New System.Windows.Forms.CheckBox()
        Me.TOWpnlPickupDrop = New System.Windows.Forms.Panel()
        Me.TOWpnlDrop = New System.Windows.Forms.Panel()
        Me.TOWgbxDrop = New System.Windows.Forms.GroupBox()
        Me.TOWlblPAMDropZip = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropState = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropCity = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropAddress = New System.Windows.Forms.Label()
        Me.TOWlblPAMDropName = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropZip = New System.Windows.Forms.Label()
        Me.DS_tbl_BILLING2 = New TowAdmin.DS_tbl_BILLING()
        Me.TOWlblCAMDropState = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropName = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropAddress = New System.Windows.Forms.Label()
        Me.TOWlblCAMDropCity = New System.Windows.Forms.Label()
        Me.TOWchkCAMDrop = New System.Windows.Forms.CheckBox()
        Me.TOWcboPAMDrop = New System.Windows.Forms.ComboBox()
        Me.TOWcboCAMDrop = New System.Windows.Forms.ComboBox()
        Me.TOWchkPAMDrop = New System.Windows.Forms.CheckBox()
        Me.TOWtxtDropZip = New System.Windows.Forms.TextBox()
        Me.TOWtxtDropState = New System.Windows.Forms.TextBox()
        Me.TOWlblDropZip = New System.Windows.Forms.Label()
        Me.TOWlblDropState = New System.Windows.Forms.Label()
        Me.TOWtxtDropCity = New System.Windows.Forms.TextBox()
        Me.TOWtxtDropAddress = New System.Windows.Forms.TextBox()
        Me.TOWtxtDropLocation = New System.Windows.Forms.TextBox()
        Me.TOWlblDropCity = New System.Windows.Forms.Label()
        Me.TOWlblDropAddress = New System.Windows.Forms.Label()
        Me.TOWlblDropLocation = New System.Windows.Forms.Label()
        Me.TOWpnlPickup = New System.Windows.Forms.Panel()
        Me.TOWgbxPickup = New System.Windows.Forms.GroupBox()
        Me.TOWlblPAMPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupState = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupCity = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupAddress = New System.Windows.Forms.Label()
        Me.TOWlblPAMPickupName = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupState = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupName = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupAddress = New System.Windows.Forms.Label()
        Me.TOWlblCAMPickupCity = New System.Windows.Forms.Label()
        Me.TOWchkCAMPickup = New System.Windows.Forms.CheckBox()
        Me.TOWcboPAMPickup = New System.Windows.Forms.ComboBox()
        Me.TOWcboCAMPickup = New System.Windows.Forms.ComboBox()
        Me.TOWtxtPickupZip = New System.Windows.Forms.TextBox()
        Me.TOWtxtPickupState = New System.Windows.Forms.TextBox()
        Me.TOWlblPickupZip = New System.Windows.Forms.Label()
        Me.TOWlblPickupState = New System.Windows.Forms.Label()
        Me.TOWtxtPickupCity = New System.Windows.Forms.TextBox()
        Me.TOWtxtPickupAddress = New System.Windows.Forms.TextBox()
        Me.TOWtxtPickupLocation = New System.Windows.Forms.TextBox()
        Me.TOWlblPickupCity = New System.Windows.Forms.Label()
        Me.TOWlblPickupAddress = New System.Windows.Forms.Label()
        Me.TOWlblPickupLocation = New System.Windows.Forms.Label()
        Me.TOWchkPAMPickup = New System.Windows.Forms.CheckBox()
        Me.TOWgbxVehicleContact = New System.Windows.Forms.GroupBox()
        Me.TOWtxtPlateState = New System.Windows.Forms.TextBox()
        Me.TOWlblTimeReqPickup = New System.Windows.Forms.Label()
        Me.TOWlblPlate = New System.Windows.Forms.Label()
        Me.TOWtxtPlate = New System.Windows.Forms.TextBox()
        Me.TOWtxtContactPhone = New System.Windows.Forms.TextBox()
        Me.TOWlblContactName = New System.Windows.Forms.Label()
        Me.TOWlblContactPhone = New System.Windows.Forms.Label()
        Me.TOWtxtContactName = New System.Windows.Forms.TextBox()
        Me.TOWlblModel = New System.Windows.Forms.Label()
        Me.TOWlblMake = New System.Windows.Forms.Label()
        Me.TOWtxtColor = New System.Windows.Forms.TextBox()
        Me.TOWtxtYear = New System.Windows.Forms.TextBox()
        Me.TOWtxtModel = New System.Windows.Forms.TextBox()
        Me.TOWtxtMake = New System.Windows.Forms.TextBox()
        Me.TOWdtpReqPickUpTime = New System.Windows.Forms.DateTimePicker()
        Me.TOWlblColor = New System.Windows.Forms.Label()
        Me.TOWlblYear = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TPBillingInfo = New System.Windows.Forms.TabPage()
        Me.BILpnlBase2 = New System.Windows.Forms.Panel()
        Me.BILpnlCharges = New System.Windows.Forms.Panel()
        Me.BILpnlCollections = New System.Windows.Forms.Panel()
        Me.ADLgbxCollections = New System.Windows.Forms.GroupBox()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.lblDispatchCallNumber = New System.Windows.Forms.Label()
        Me.BILlblCollections = New System.Windows.Forms.Label()
        Me.BILtxtCollections = New System.Windows.Forms.TextBox()
        Me.BILpnlChargesBase = New System.Windows.Forms.Panel()
        Me.ADLgbxBase = New System.Windows.Forms.GroupBox()
        Me.BILlblDailyRate = New System.Windows.Forms.Label()
        Me.BILlblHourlyRate = New System.Windows.Forms.Label()
        Me.BILtxtDailyRate = New System.Windows.Forms.TextBox()
        Me.BILtxtHourlyRate = New System.Windows.Forms.TextBox()
        Me.BILpnlChargesMileage = New System.Windows.Forms.Panel()
        Me.ADLgbxMileage = New System.Windows.Forms.GroupBox()
        Me.BILbtnMileageCalc = New System.Windows.Forms.Button()
        Me.BILtxtDropRate = New System.Windows.Forms.TextBox()
        Me.BILtxtDropDist = New System.Windows.Forms.TextBox()
        Me.BILtxtPickupRate = New System.Windows.Forms.TextBox()
        Me.BILtxtPickupDist = New System.Windows.Forms.TextBox()
        Me.BILlblDropRate = New System.Windows.Forms.Label()
        Me.BILlblPickupRate = New System.Windows.Forms.Label()
        Me.BILlblPickupDist = New System.Windows.Forms.Label()
        Me.BILpnlBillingName = New System.Windows.Forms.Panel()
        Me.ADLgbxBillingName = New System.Windows.Forms.GroupBox()
        Me.BILlblData_DropRate = New System.Windows.Forms.Label()
        Me.DS_tbl_BILLING1 = New TowAdmin.DS_tbl_BILLING()
        Me.BILlblData_PickupRate = New System.Windows.Forms.Label()
        Me.BILlblData_HourlyRate = New System.Windows.Forms.Label()
        Me.BILlblData_DailyRate = New System.Windows.Forms.Label()
        Me.BILlblBillingNameData = New System.Windows.Forms.Label()
        Me.BILtxtBillingName = New System.Windows.Forms.TextBox()
        Me.BILtxtPONumber = New System.Windows.Forms.TextBox()
        Me.BILlblPONumber = New System.Windows.Forms.Label()
        Me.BILlblBillingName = New System.Windows.Forms.Label()
        Me.BILcboBillingName = New System.Windows.Forms.ComboBox()
        Me.BILpnlBase1 = New System.Windows.Forms.Panel()
        Me.TOWpnlFiles = New System.Windows.Forms.Panel()
        Me.lblLinkedFileTypeData = New System.Windows.Forms.Label()
        Me.DS_tbl_LINKED_FILES1 = New TowAdmin.DS_tbl_LINKED_FILES()
        Me.lblLinkedFileInvoiceNumberData = New System.Windows.Forms.Label()
        Me.lblLinkedFileNameData = New System.Windows.Forms.Label()
        Me.lblLinkedFileLocationData = New System.Windows.Forms.Label()
        Me.ADLgbxFiles = New System.Windows.Forms.GroupBox()
        Me.TOWlvwFileNameLoc = New System.Windows.Forms.ListView()
        Me.lveRowID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFileLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TOWchkLoadPAM = New System.Windows.Forms.CheckBox()
        Me.TOWbtnLoadLF = New System.Windows.Forms.Button()
        Me.TOWcboLoadPAM = New System.Windows.Forms.ComboBox()
        Me.TOWbtnRemove = New System.Windows.Forms.Button()
        Me.TOWbtnAdd = New System.Windows.Forms.Button()
        Me.TOWbtnOpen = New System.Windows.Forms.Button()
        Me.TOWcboLoadCAM = New System.Windows.Forms.ComboBox()
        Me.TOWchkLoadCAM = New System.Windows.Forms.CheckBox()
        Me.VEHpnlLicense = New System.Windows.Forms.Panel()
        Me.ADLgbxLicense = New System.Windows.Forms.GroupBox()
        Me.VEHlblDriverInfo = New System.Windows.Forms.Label()
        Me.VEHlblLicenseType = New System.Windows.Forms.Label()
        Me.VEHlblLicenseYear = New System.Windows.Forms.Label()
        Me.VEHlblLicensePlateState = New System.Windows.Forms.Label()
        Me.VEHlblLicensePlateNumber = New System.Windows.Forms.Label()
        Me.VEHtxtLicensePlateType = New System.Windows.Forms.TextBox()
        Me.VEHtxtLicensePlateYear = New System.Windows.Forms.TextBox()
        Me.VEHtxtLicensePlateState = New System.Windows.Forms.TextBox()
        Me.VEHtxtLicensePlateNumber = New System.Windows.Forms.TextBox()
        Me.VEHlblDriverState = New System.Windows.Forms.Label()
        Me.VEHlblDriverLicense = New System.Windows.Forms.Label()
        Me.VEHtxtDriverState = New System.Windows.Forms.TextBox()
        Me.VEHtxtDriverNumber = New System.Windows.Forms.TextBox()
        Me.BILpnlCallTime = New System.Windows.Forms.Panel()
        Me.ADLgbxCallTimeInfo = New System.Windows.Forms.GroupBox()
        Me.lblDepartureTime = New System.Windows.Forms.Label()
        Me.dtpDepartureTime = New System.Windows.Forms.DateTimePicker()
        Me.CALlblDeparture = New System.Windows.Forms.Label()
        Me.btnReactivate = New System.Windows.Forms.Button()
        Me.lblTimeCurrentStatus = New System.Windows.Forms.Label()
        Me.CALlblTimeStatus = New System.Windows.Forms.Label()
        Me.cboCurrentStatus = New System.Windows.Forms.ComboBox()
        Me.lblTimeDropAct = New System.Windows.Forms.Label()
        Me.lblTimePickupAct = New System.Windows.Forms.Label()
        Me.lblTimeDispatched = New System.Windows.Forms.Label()
        Me.lblTimeCallTaken = New System.Windows.Forms.Label()
        Me.chkModifyTimes = New System.Windows.Forms.CheckBox()
        Me.CALlblTimeNote2 = New System.Windows.Forms.Label()
        Me.CALlblTimeNote = New System.Windows.Forms.Label()
        Me.dtpActDropTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpActPickUpTime = New System.Windows.Forms.DateTimePicker()
        Me.CALlblTimeDropTime = New System.Windows.Forms.Label()
        Me.CALlblTimePickup = New System.Windows.Forms.Label()
        Me.dtpEstPickupTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpCallTime = New System.Windows.Forms.DateTimePicker()
        Me.CALlblTimeDispatched = New System.Windows.Forms.Label()
        Me.CALlblTimeTaken = New System.Windows.Forms.Label()
        Me.btnSaveTemplate = New System.Windows.Forms.Button()
        Me.TPVehicleInfo = New System.Windows.Forms.TabPage()
        Me.VEHpnlVehicleInfo = New System.Windows.Forms.Panel()
        Me.VEHpnlVehicleDetails = New System.Windows.Forms.Panel()
        Me.VEHgbxVehicleData = New System.Windows.Forms.GroupBox()
        Me.VEHlblColor = New System.Windows.Forms.Label()
        Me.VEHlblBody = New System.Windows.Forms.Label()
        Me.VEHlblYear = New System.Windows.Forms.Label()
        Me.VEHlblModel = New System.Windows.Forms.Label()
        Me.VEHlblMake = New System.Windows.Forms.Label()
        Me.VEHlblVIN = New System.Windows.Forms.Label()
        Me.VEHtxtColor = New System.Windows.Forms.TextBox()
        Me.VEHtxtBody = New System.Windows.Forms.TextBox()
        Me.VEHtxtYear = New System.Windows.Forms.TextBox()
        Me.VEHtxtModel = New System.Windows.Forms.TextBox()
        Me.VEHtxtMake = New System.Windows.Forms.TextBox()
        Me.VEHtxtVIN = New System.Windows.Forms.TextBox()
        Me.VEHpnlVINDecoder2 = New System.Windows.Forms.Panel()
        Me.VEHradUseVINno = New System.Windows.Forms.RadioButton()
        Me.VEHradUseVIN = New System.Windows.Forms.RadioButton()
        Me.VEHsplVINLicVeh = New System.Windows.Forms.Splitter()
        Me.VEHpnlVINLicense = New System.Windows.Forms.Panel()
        Me.VEHpnlVINDecoder = New System.Windows.Forms.Panel()
        Me.VEHgbxVINDecoder = New System.Windows.Forms.GroupBox()
        Me.VEHlblEnterVIN = New System.Windows.Forms.Label()
        Me.VEHbtnDecodeVIN = New System.Windows.Forms.Button()
        Me.VEHtxtVINDecode = New System.Windows.Forms.TextBox()
        Me.VEHpnlVINDecoder1 = New System.Windows.Forms.Panel()
        Me.VEHbtnClearVIN = New System.Windows.Forms.Button()
        Me.VEHlblVINDecodeBodyInfo = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeModelInfo = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeMakeInfo = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeYearInfo = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeValidVIN = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeModel = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeMake = New System.Windows.Forms.Label()
        Me.VEHlblVINDecodeYear = New System.Windows.Forms.Label()
        Me.VEHlblVINCount = New System.Windows.Forms.Label()
        Me.VEHsplVINLicense = New System.Windows.Forms.Splitter()
        Me.TPMiscInfo = New System.Windows.Forms.TabPage()
        Me.pnlPayment = New System.Windows.Forms.Panel()
        Me.gbxPayments = New System.Windows.Forms.GroupBox()
        Me.lblPaymentTax = New System.Windows.Forms.Label()
        Me.lblPaymentTaxText = New System.Windows.Forms.Label()
        Me.lblPaymentNet = New System.Windows.Forms.Label()
        Me.lblPaymentNetText = New System.Windows.Forms.Label()
        Me.btnPaymentDelete = New System.Windows.Forms.Button()
        Me.btnPaymentEdit = New System.Windows.Forms.Button()
        Me.btnPaymentAdd = New System.Windows.Forms.Button()
        Me.pnlPaymentList = New System.Windows.Forms.Panel()
        Me.lvwPayments = New System.Windows.Forms.ListView()
        Me.PaymentID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PaymentDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PaymentBaseAmount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PaymentTaxPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PaymentMethod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PayeeName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pnlMiscCharges = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbxCharges = New System.Windows.Forms.GroupBox()
        Me.lblChargesTax = New System.Windows.Forms.Label()
        Me.lblChargeTaxLabel = New System.Windows.Forms.Label()
        Me.lblChargeTotal = New System.Windows.Forms.Label()
        Me.lblChargeTotalLabel = New System.Windows.Forms.Label()
        Me.btnChargeDelete = New System.Windows.Forms.Button()
        Me.btnChargeEdit = New System.Windows.Forms.Button()
        Me.btnChargeAdd = New System.Windows.Forms.Button()
        Me.pnlCharges = New System.Windows.Forms.Panel()
        Me.lvwCharges = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILgbxMiscCharges = New System.Windows.Forms.GroupBox()
        Me.BILlblChargeTax = New System.Windows.Forms.Label()
        Me.BILlblChargeTaxText = New System.Windows.Forms.Label()
        Me.BILlblChargeNet = New System.Windows.Forms.Label()
        Me.BILlblChargeNetText = New System.Windows.Forms.Label()
        Me.BILbtnChargeDelete = New System.Windows.Forms.Button()
        Me.BILbtnChargeEdit = New System.Windows.Forms.Button()
        Me.BILbtnChargeAdd = New System.Windows.Forms.Button()
        Me.pnlChargeList = New System.Windows.Forms.Panel()
        Me.BILlvwCharges = New System.Windows.Forms.ListView()
        Me.BILlvwCharge_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_DESCRIPTION = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_BASERATE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_QUANTITY = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_TAXRATE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_NETCHARGE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_TAXCHARGED = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BILlvwCharge_TOTAL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MSCpnlBase1 = New System.Windows.Forms.Panel()
        Me.MSCsplCommentsFiles = New System.Windows.Forms.Splitter()
        Me.MSCpnlComments = New System.Windows.Forms.Panel()
        Me.MSClblCount = New System.Windows.Forms.Label()
        Me.MSClblCharCount = New System.Windows.Forms.Label()
        Me.DSPpnlBase2 = New System.Windows.Forms.Panel()
        Me.TOWlblCoMileageRate = New System.Windows.Forms.Label()
        Me.TOWlblCoBaseRate = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.lblCompanyState = New System.Windows.Forms.Label()
        Me.DS_tbl_COMPANY_INFO1 = New TowAdmin.DS_tbl_COMPANY_INFO()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.lblTaxRateData = New System.Windows.Forms.Label()
        Me.lblCompanyNameData = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.DA_tbl_DISPATCH = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_BILLING = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_COMPANY_INFO = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_LINKED_FILES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_EMPLOYEE = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_TRUCK = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_AGENCY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_PROPERTY = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_LINKED_FILES2 = New TowAdmin.DS_tbl_LINKED_FILES()
        Me.DS_tbl_BILLING3 = New TowAdmin.DS_tbl_BILLING()
        Me.DS_tbl_PROPERTY2 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DS_tbl_PROPERTY3 = New TowAdmin.DS_tbl_PROPERTY()
        Me.DS_tbl_TRUCK2 = New TowAdmin.DS_tbl_TRUCK()
        Me.DS_tbl_EMPLOYEE2 = New TowAdmin.DS_tbl_EMPLOYEE()
        Me.DA_tbl_REPORT_CODES = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_RC_DATA = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand()
        Me.DA_tbl_SECLOG = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand()
        Me.DS_tbl_SECLOG1 = New TowAdmin.DS_tbl_SECLOG()
        Me.DSPpnlBase1.SuspendLayout
        Me.tbcMain.SuspendLayout
        Me.TPTowInfo.SuspendLayout
        Me.TOWgbxReportingCodes.SuspendLayout
        CType(Me.DS_tbl_RC_DATA1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_REPORT_CODES3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_REPORT_CODES1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_REPORT_CODES2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TOWpnlComments.SuspendLayout
        Me.TOWgbxOdometer.SuspendLayout
        CType(Me.DS_tbl_DISPATCH1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TOWgbxReceiptComments.SuspendLayout
        Me.TOWgbxComments.SuspendLayout
        Me.TOWpnlInfo.SuspendLayout
        CType(Me.DS_tbl_PROPERTY1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_TRUCK1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_AGENCY1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TOWgbxDateLoc.SuspendLayout
        CType(Me.DS_tbl_EMPLOYEE1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TOWpnlPickupDrop.SuspendLayout
        Me.TOWpnlDrop.SuspendLayout
        Me.TOWgbxDrop.SuspendLayout
        CType(Me.DS_tbl_BILLING2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TOWpnlPickup.SuspendLayout
        Me.TOWgbxPickup.SuspendLayout
        Me.TOWgbxVehicleContact.SuspendLayout
        Me.TPBillingInfo.SuspendLayout
        Me.BILpnlBase2.SuspendLayout
        Me.BILpnlCharges.SuspendLayout
        Me.BILpnlCollections.SuspendLayout
        Me.ADLgbxCollections.SuspendLayout
        Me.BILpnlChargesBase.SuspendLayout
        Me.ADLgbxBase.SuspendLayout
        Me.BILpnlChargesMileage.SuspendLayout
        Me.ADLgbxMileage.SuspendLayout
        Me.BILpnlBillingName.SuspendLayout
        Me.ADLgbxBillingName.SuspendLayout
        CType(Me.DS_tbl_BILLING1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.BILpnlBase1.SuspendLayout
        Me.TOWpnlFiles.SuspendLayout
        CType(Me.DS_tbl_LINKED_FILES1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ADLgbxFiles.SuspendLayout
        Me.VEHpnlLicense.SuspendLayout
        Me.ADLgbxLicense.SuspendLayout
        Me.BILpnlCallTime.SuspendLayout
        Me.ADLgbxCallTimeInfo.SuspendLayout
        Me.TPVehicleInfo.SuspendLayout
        Me.VEHpnlVehicleInfo.SuspendLayout
        Me.VEHpnlVehicleDetails.SuspendLayout
        Me.VEHgbxVehicleData.SuspendLayout
        Me.VEHpnlVINDecoder2.SuspendLayout
        Me.VEHpnlVINLicense.SuspendLayout
        Me.VEHpnlVINDecoder.SuspendLayout
        Me.VEHgbxVINDecoder.SuspendLayout
        Me.VEHpnlVINDecoder1.SuspendLayout
        Me.TPMiscInfo.SuspendLayout
        Me.pnlPayment.SuspendLayout
        Me.gbxPayments.SuspendLayout
        Me.pnlPaymentList.SuspendLayout
        Me.pnlMiscCharges.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.gbxCharges.SuspendLayout
        Me.pnlCharges.SuspendLayout
        Me.BILgbxMiscCharges.SuspendLayout
        Me.pnlChargeList.SuspendLayout
        Me.MSCpnlBase1.SuspendLayout
        Me.MSCpnlComments.SuspendLayout
        Me.DSPpnlBase2.SuspendLayout
        CType(Me.DS_tbl_COMPANY_INFO1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_LINKED_FILES2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_BILLING3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_PROPERTY2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_PROPERTY3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_TRUCK2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_EMPLOYEE2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DS_tbl_SECLOG1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = resources.GetString("OleDbConnection1.ConnectionString")
        '
        'DSPpnlBase1
        '
        Me.DSPpnlBase1.Controls.Add(Me.tbcMain)
        Me.DSPpnlBase1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DSPpnlBase1.Location = New System.Drawing.Point(0, 0)
        Me.DSPpnlBase1.Name = "DSPpnlBase1"
        Me.DSPpnlBase1.Size = New System.Drawing.Size(742, 528)
        Me.DSPpnlBase1.TabIndex = 1
        '
        'tbcMain
        '
        Me.tbcMain.Controls.Add(Me.TPTowInfo)
        Me.tbcMain.Controls.Add(Me.TPBillingInfo)
        Me.tbcMain.Controls.Add(Me.TPVehicleInfo)
        Me.tbcMain.Controls.Add(Me.TPMiscInfo)
        Me.tbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcMain.Location = New System.Drawing.Point(0, 0)
        Me.tbcMain.Name = "tbcMain"
        Me.tbcMain.SelectedIndex = 0
        Me.tbcMain.Size = New System.Drawing.Size(742, 528)
        Me.tbcMain.TabIndex = 1
        '
        'TPTowInfo
        '
        Me.TPTowInfo.Controls.Add(Me.TOWbtnPrintDispatch)
        Me.TPTowInfo.Controls.Add(Me.TOWgbxReportingCodes)
        Me.TPTowInfo.Controls.Add(Me.TOWbtnSendDispatch)
        Me.TPTowInfo.Controls.Add(Me.TOWpnlComments)
        Me.TPTowInfo.Controls.Add(Me.TOWpnlInfo)
        Me.TPTowInfo.Controls.Add(Me.TOWpnlPickupDrop)
        Me.TPTowInfo.Controls.Add(Me.TOWgbxVehicleContact)
        Me.TPTowInfo.Location = New System.Drawing.Point(4, 22)
        Me.TPTowInfo.Name = "TPTowInfo"
        Me.TPTowInfo.Size = New System.Drawing.Size(734, 502)
        Me.TPTowInfo.TabIndex = 0
        Me.TPTowInfo.Text = "Tow Information"
        '
        'TOWbtnPrintDispatch
        '
        Me.TOWbtnPrintDispatch.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnPrintDispatch.Image = CType(resources.GetObject("TOWbtnPrintDispatch.Image"),System.Drawing.Image)
        Me.TOWbtnPrintDispatch.Location = New System.Drawing.Point(488, 466)
        Me.TOWbtnPrintDispatch.Name = "TOWbtnPrintDispatch"
        Me.TOWbtnPrintDispatch.Size = New System.Drawing.Size(112, 26)
        Me.TOWbtnPrintDispatch.TabIndex = 62
        Me.TOWbtnPrintDispatch.Text = "Print Dispatch"
        Me.TOWbtnPrintDispatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnPrintDispatch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TOWgbxReportingCodes
        '
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblDataCondition)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblCondition)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWcboCondition)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWchkHasKeys)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblDataPDCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblDataAccountRef)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblDataReasonCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWchkPDCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWchkReasonCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWchkAccountRef)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWcboPDCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWcboReasonCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWcboAccountRef)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWtxtPDCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblPDCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWtxtZone)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblZone)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWtxtDept)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblDept)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWtxtAccountRef)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblAccountRef)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWtxtReasonCode)
        Me.TOWgbxReportingCodes.Controls.Add(Me.TOWlblReasonCode)
        Me.TOWgbxReportingCodes.Dock = System.Windows.Forms.DockStyle.Top
        Me.TOWgbxReportingCodes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxReportingCodes.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxReportingCodes.Location = New System.Drawing.Point(360, 309)
        Me.TOWgbxReportingCodes.Name = "TOWgbxReportingCodes"
        Me.TOWgbxReportingCodes.Size = New System.Drawing.Size(374, 146)
        Me.TOWgbxReportingCodes.TabIndex = 7
        Me.TOWgbxReportingCodes.TabStop = false
        Me.TOWgbxReportingCodes.Text = "Dispatch Reporting Codes"
        '
        'TOWlblDataCondition
        '
        Me.TOWlblDataCondition.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_CONDITION", true))
        Me.TOWlblDataCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblDataCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataCondition.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataCondition.Name = "TOWlblDataCondition"
        Me.TOWlblDataCondition.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataCondition.TabIndex = 90
        Me.TOWlblDataCondition.Text = "Fair"
        '
        'DS_tbl_RC_DATA1
        '
        Me.DS_tbl_RC_DATA1.DataSetName = "DS_tbl_RC_DATA"
        Me.DS_tbl_RC_DATA1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_RC_DATA1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblCondition
        '
        Me.TOWlblCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblCondition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblCondition.Location = New System.Drawing.Point(8, 120)
        Me.TOWlblCondition.Name = "TOWlblCondition"
        Me.TOWlblCondition.Size = New System.Drawing.Size(112, 23)
        Me.TOWlblCondition.TabIndex = 89
        Me.TOWlblCondition.Text = "Vehicle Condition"
        '
        'TOWcboCondition
        '
        Me.TOWcboCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWcboCondition.Items.AddRange(New Object() {"Good", "Fair", "Poor", "Totaled"})
        Me.TOWcboCondition.Location = New System.Drawing.Point(128, 120)
        Me.TOWcboCondition.Name = "TOWcboCondition"
        Me.TOWcboCondition.Size = New System.Drawing.Size(80, 24)
        Me.TOWcboCondition.TabIndex = 60
        '
        'TOWchkHasKeys
        '
        Me.TOWchkHasKeys.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_HASKEYS", true))
        Me.TOWchkHasKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWchkHasKeys.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWchkHasKeys.Location = New System.Drawing.Point(235, 120)
        Me.TOWchkHasKeys.Name = "TOWchkHasKeys"
        Me.TOWchkHasKeys.Size = New System.Drawing.Size(133, 24)
        Me.TOWchkHasKeys.TabIndex = 61
        Me.TOWchkHasKeys.Text = "  Key is Available"
        '
        'TOWlblDataPDCode
        '
        Me.TOWlblDataPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES3, "tbl_REPORT_CODES.REPORT_CODES_CODE", true))
        Me.TOWlblDataPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblDataPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataPDCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataPDCode.Name = "TOWlblDataPDCode"
        Me.TOWlblDataPDCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataPDCode.TabIndex = 86
        Me.TOWlblDataPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES3
        '
        Me.DS_tbl_REPORT_CODES3.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES3.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES3.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataAccountRef
        '
        Me.TOWlblDataAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES1, "tbl_REPORT_CODES.REPORT_CODES_CODE", true))
        Me.TOWlblDataAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblDataAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataAccountRef.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataAccountRef.Name = "TOWlblDataAccountRef"
        Me.TOWlblDataAccountRef.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataAccountRef.TabIndex = 85
        Me.TOWlblDataAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES1
        '
        Me.DS_tbl_REPORT_CODES1.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES1.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWlblDataReasonCode
        '
        Me.TOWlblDataReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_REPORT_CODES2, "tbl_REPORT_CODES.REPORT_CODES_CODE", true))
        Me.TOWlblDataReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblDataReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDataReasonCode.Location = New System.Drawing.Point(20, 20)
        Me.TOWlblDataReasonCode.Name = "TOWlblDataReasonCode"
        Me.TOWlblDataReasonCode.Size = New System.Drawing.Size(0, 0)
        Me.TOWlblDataReasonCode.TabIndex = 84
        Me.TOWlblDataReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DS_tbl_REPORT_CODES2
        '
        Me.DS_tbl_REPORT_CODES2.DataSetName = "DS_tbl_REPORT_CODES"
        Me.DS_tbl_REPORT_CODES2.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DS_tbl_REPORT_CODES2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TOWchkPDCode
        '
        Me.TOWchkPDCode.Location = New System.Drawing.Point(235, 72)
        Me.TOWchkPDCode.Name = "TOWchkPDCode"
        Me.TOWchkPDCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkPDCode.TabIndex = 56
        '
        'TOWchkReasonCode
        '
        Me.TOWchkReasonCode.Location = New System.Drawing.Point(235, 48)
        Me.TOWchkReasonCode.Name = "TOWchkReasonCode"
        Me.TOWchkReasonCode.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkReasonCode.TabIndex = 53
        '
        'TOWchkAccountRef
        '
        Me.TOWchkAccountRef.Location = New System.Drawing.Point(235, 24)
        Me.TOWchkAccountRef.Name = "TOWchkAccountRef"
        Me.TOWchkAccountRef.Size = New System.Drawing.Size(16, 24)
        Me.TOWchkAccountRef.TabIndex = 50
        '
        'TOWcboPDCode
        '
        Me.TOWcboPDCode.DataSource = Me.DS_tbl_REPORT_CODES3
        Me.TOWcboPDCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWcboPDCode.Location = New System.Drawing.Point(104, 72)
        Me.TOWcboPDCode.Name = "TOWcboPDCode"
        Me.TOWcboPDCode.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboPDCode.TabIndex = 55
        '
        'TOWcboReasonCode
        '
        Me.TOWcboReasonCode.DataSource = Me.DS_tbl_REPORT_CODES2
        Me.TOWcboReasonCode.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWcboReasonCode.Location = New System.Drawing.Point(104, 48)
        Me.TOWcboReasonCode.Name = "TOWcboReasonCode"
        Me.TOWcboReasonCode.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboReasonCode.TabIndex = 52
        '
        'TOWcboAccountRef
        '
        Me.TOWcboAccountRef.DataSource = Me.DS_tbl_REPORT_CODES1
        Me.TOWcboAccountRef.DisplayMember = "tbl_REPORT_CODES.REPORT_CODES_CODE"
        Me.TOWcboAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWcboAccountRef.Location = New System.Drawing.Point(104, 24)
        Me.TOWcboAccountRef.Name = "TOWcboAccountRef"
        Me.TOWcboAccountRef.Size = New System.Drawing.Size(112, 24)
        Me.TOWcboAccountRef.TabIndex = 49
        '
        'TOWtxtPDCode
        '
        Me.TOWtxtPDCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_PD_CODE", true))
        Me.TOWtxtPDCode.Enabled = false
        Me.TOWtxtPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWtxtPDCode.Location = New System.Drawing.Point(264, 72)
        Me.TOWtxtPDCode.Name = "TOWtxtPDCode"
        Me.TOWtxtPDCode.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtPDCode.TabIndex = 57
        Me.TOWtxtPDCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblPDCode
        '
        Me.TOWlblPDCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblPDCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblPDCode.Location = New System.Drawing.Point(8, 72)
        Me.TOWlblPDCode.Name = "TOWlblPDCode"
        Me.TOWlblPDCode.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblPDCode.TabIndex = 77
        Me.TOWlblPDCode.Text = "PD Code"
        Me.TOWlblPDCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtZone
        '
        Me.TOWtxtZone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ZONE_NUMBER", true))
        Me.TOWtxtZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWtxtZone.Location = New System.Drawing.Point(264, 96)
        Me.TOWtxtZone.Name = "TOWtxtZone"
        Me.TOWtxtZone.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtZone.TabIndex = 59
        Me.TOWtxtZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblZone
        '
        Me.TOWlblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblZone.Location = New System.Drawing.Point(216, 96)
        Me.TOWlblZone.Name = "TOWlblZone"
        Me.TOWlblZone.Size = New System.Drawing.Size(48, 23)
        Me.TOWlblZone.TabIndex = 75
        Me.TOWlblZone.Text = "Zone #"
        Me.TOWlblZone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TOWtxtDept
        '
        Me.TOWtxtDept.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_DEPT_RECORD", true))
        Me.TOWtxtDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWtxtDept.Location = New System.Drawing.Point(104, 96)
        Me.TOWtxtDept.Name = "TOWtxtDept"
        Me.TOWtxtDept.Size = New System.Drawing.Size(112, 22)
        Me.TOWtxtDept.TabIndex = 58
        Me.TOWtxtDept.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblDept
        '
        Me.TOWlblDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblDept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblDept.Location = New System.Drawing.Point(8, 96)
        Me.TOWlblDept.Name = "TOWlblDept"
        Me.TOWlblDept.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblDept.TabIndex = 73
        Me.TOWlblDept.Text = "Dept. Record #"
        Me.TOWlblDept.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtAccountRef
        '
        Me.TOWtxtAccountRef.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_ACCT_REFERENCE", true))
        Me.TOWtxtAccountRef.Enabled = false
        Me.TOWtxtAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWtxtAccountRef.Location = New System.Drawing.Point(264, 24)
        Me.TOWtxtAccountRef.Name = "TOWtxtAccountRef"
        Me.TOWtxtAccountRef.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtAccountRef.TabIndex = 51
        Me.TOWtxtAccountRef.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblAccountRef
        '
        Me.TOWlblAccountRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblAccountRef.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblAccountRef.Location = New System.Drawing.Point(8, 24)
        Me.TOWlblAccountRef.Name = "TOWlblAccountRef"
        Me.TOWlblAccountRef.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblAccountRef.TabIndex = 71
        Me.TOWlblAccountRef.Text = "Account Ref #"
        Me.TOWlblAccountRef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWtxtReasonCode
        '
        Me.TOWtxtReasonCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DS_tbl_RC_DATA1, "tbl_RC_DATA.RC_DATA_REASON_CODE", true))
        Me.TOWtxtReasonCode.Enabled = false
        Me.TOWtxtReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWtxtReasonCode.Location = New System.Drawing.Point(264, 48)
        Me.TOWtxtReasonCode.Name = "TOWtxtReasonCode"
        Me.TOWtxtReasonCode.Size = New System.Drawing.Size(104, 22)
        Me.TOWtxtReasonCode.TabIndex = 54
        Me.TOWtxtReasonCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TOWlblReasonCode
        '
        Me.TOWlblReasonCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblReasonCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblReasonCode.Location = New System.Drawing.Point(8, 48)
        Me.TOWlblReasonCode.Name = "TOWlblReasonCode"
        Me.TOWlblReasonCode.Size = New System.Drawing.Size(96, 23)
        Me.TOWlblReasonCode.TabIndex = 69
        Me.TOWlblReasonCode.Text = "Reason Code"
        Me.TOWlblReasonCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TOWbtnSendDispatch
        '
        Me.TOWbtnSendDispatch.ForeColor = System.Drawing.Color.Navy
        Me.TOWbtnSendDispatch.Image = CType(resources.GetObject("TOWbtnSendDispatch.Image"),System.Drawing.Image)
        Me.TOWbtnSendDispatch.Location = New System.Drawing.Point(608, 466)
        Me.TOWbtnSendDispatch.Name = "TOWbtnSendDispatch"
        Me.TOWbtnSendDispatch.Size = New System.Drawing.Size(112, 26)
        Me.TOWbtnSendDispatch.TabIndex = 63
        Me.TOWbtnSendDispatch.Text = "Send Dispatch"
        Me.TOWbtnSendDispatch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TOWbtnSendDispatch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TOWpnlComments
        '
        Me.TOWpnlComments.Controls.Add(Me.TOWgbxOdometer)
        Me.TOWpnlComments.Controls.Add(Me.TOWgbxReceiptComments)
        Me.TOWpnlComments.Controls.Add(Me.TOWgbxComments)
        Me.TOWpnlComments.Dock = System.Windows.Forms.DockStyle.Left
        Me.TOWpnlComments.Location = New System.Drawing.Point(0, 309)
        Me.TOWpnlComments.Name = "TOWpnlComments"
        Me.TOWpnlComments.Size = New System.Drawing.Size(360, 193)
        Me.TOWpnlComments.TabIndex = 4
        '
        'TOWgbxOdometer
        '
        Me.TOWgbxOdometer.Controls.Add(Me.TOWlblOdometerEnd)
        Me.TOWgbxOdometer.Controls.Add(Me.TOWtxtOdometerEnd)
        Me.TOWgbxOdometer.Controls.Add(Me.TOWtxtOdometerStart)
        Me.TOWgbxOdometer.Controls.Add(Me.TOWlblOdometerStart)
        Me.TOWgbxOdometer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOWgbxOdometer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TOWgbxOdometer.ForeColor = System.Drawing.Color.Navy
        Me.TOWgbxOdometer.Location = New System.Drawing.Point(0, 144)
        Me.TOWgbxOdometer.Name = "TOWgbxOdometer"
        Me.TOWgbxOdometer.Size = New System.Drawing.Size(360, 49)
        Me.TOWgbxOdometer.TabIndex = 6
        Me.TOWgbxOdometer.TabStop = false
        Me.TOWgbxOdometer.Text = "Truck Odometer Reading"
        '
        'TOWlblOdometerEnd
        '
        Me.TOWlblOdometerEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.TOWlblOdometerEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TOWlblOdometerEnd.Location = New System.Drawing.Point(192, 20)
        Me.TOWlblOdometerEnd.Name = "TOWlblOdometerEnd"
        Me.TOWlblOdometerEnd.Size = New System.Drawing.Size(56, 23)
        Me.TOWlblOdometerEnd.TabIndex = 27
        Me.TOWlblOdometerEnd.Text = "at Drop"
        Me.InitializeComponentPart2
        Me.InitializeComponentPart3
        Me.InitializeComponentPart4
        Me.InitializeComponentPart5
        Me.InitializeComponentPart6
        Me.InitializeComponentPart7
    End Sub
End Class
