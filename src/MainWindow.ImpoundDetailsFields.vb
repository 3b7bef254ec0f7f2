' One part of the partial MainWindow form class, which combines with its other parts to make one
' Form subclass. It declares the control fields for several tab controls and tab pages, and for a
' set of IMP-prefixed labels, link labels, check boxes and buttons. Each field is Friend, so other
' code in the same assembly can reach the controls. Each is also WithEvents, so any method in the
' class can take their events through a Handles clause. These declarations do not create the
' controls, so each field stays Nothing until it is assigned.
Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Friend WithEvents TPImpoundDetails As System.Windows.Forms.TabPage
	Friend WithEvents TPImpoundSearch As System.Windows.Forms.TabPage
	''' <summary>
	''' TransportTab, DispatchTab and ResourcesTab are TabControl fields, and the TabPage fields
	''' after each one carry its name. Which control actually hosts a page is set when the pages are
	''' added to a control's TabPages, not by these declarations.
	''' </summary>
	Friend WithEvents TransportTab As System.Windows.Forms.TabControl
	Friend WithEvents TPTransportDetails As System.Windows.Forms.TabPage
	Friend WithEvents TPTransportSearch As System.Windows.Forms.TabPage
	Friend WithEvents DispatchTab As System.Windows.Forms.TabControl
	Friend WithEvents TPDispatchSummary As System.Windows.Forms.TabPage
	Friend WithEvents TPDispatchDetails As System.Windows.Forms.TabPage
	Friend WithEvents TPDispatchSearch As System.Windows.Forms.TabPage
	Friend WithEvents ResourcesTab As System.Windows.Forms.TabControl
	Friend WithEvents TPResourcesCalendar As System.Windows.Forms.TabPage
	Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
	Friend WithEvents IMPlblCollectionsData As System.Windows.Forms.Label
	Friend WithEvents IMPlblCollections As System.Windows.Forms.Label
	''' <summary>
	''' IMPCollections, IMPMileageRate and IMPCalculator are LinkLabels, so unlike the plain Label
	''' fields they raise LinkClicked, which a WithEvents handler can take.
	''' </summary>
	Friend WithEvents IMPCollections As System.Windows.Forms.LinkLabel
	Friend WithEvents IMPlblDropRateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblDropDistData As System.Windows.Forms.Label
	Friend WithEvents IMPlblPickupRateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblPickupDistData As System.Windows.Forms.Label
	Friend WithEvents IMPMileageRate As System.Windows.Forms.LinkLabel
	Friend WithEvents IMPlblMileage As System.Windows.Forms.Label
	Friend WithEvents IMPCalculator As System.Windows.Forms.LinkLabel
	Friend WithEvents IMPlblInvoiceNumber As System.Windows.Forms.Label
	Friend WithEvents IMPlblDateAbandoned As System.Windows.Forms.Label
	''' <summary>
	''' IMPchkTimeLimitData and IMPchkRemoveInventory are CheckBoxes whose Checked state the user
	''' can toggle. Their CheckedChanged events can be handled through the WithEvents binding.
	''' </summary>
	Friend WithEvents IMPchkTimeLimitData As System.Windows.Forms.CheckBox
	Friend WithEvents IMPlblTaxRateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblStorageTimeData As System.Windows.Forms.Label
	Friend WithEvents IMPlblAuctionDateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblReleaseDateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblRemoveStorageData As System.Windows.Forms.Label
	Friend WithEvents IMPlblTimeWorkedData As System.Windows.Forms.Label
	Friend WithEvents IMPlblTimeWorked As System.Windows.Forms.Label
	Friend WithEvents IMPlblBalanceDueData As System.Windows.Forms.Label
	Friend WithEvents IMPlblSOData As System.Windows.Forms.Label
	Friend WithEvents IMPlblLOData As System.Windows.Forms.Label
	Friend WithEvents IMPlblROData As System.Windows.Forms.Label
	Friend WithEvents IMPlblAVRReturnData As System.Windows.Forms.Label
	Friend WithEvents IMPlblBillingPOData As System.Windows.Forms.Label
	Friend WithEvents IMPlblBillingNameData As System.Windows.Forms.Label
	Friend WithEvents IMPlblHoldTimeData As System.Windows.Forms.Label
	Friend WithEvents IMPlblStorageRateData As System.Windows.Forms.Label
	Friend WithEvents IMPlblBaseChargeData As System.Windows.Forms.Label
	Friend WithEvents IMPlblTaxChargedData As System.Windows.Forms.Label
	Friend WithEvents IMPlblTotalPaymentsData As System.Windows.Forms.Label
	Friend WithEvents IMPlblNetChargeData As System.Windows.Forms.Label
	Friend WithEvents IMPchkRemoveInventory As System.Windows.Forms.CheckBox
	Friend WithEvents IMPlblStorageData As System.Windows.Forms.Label
	Friend WithEvents IMPlblVehicleInfoModel As System.Windows.Forms.Label
	Friend WithEvents IMPlblVehicleInfoMake As System.Windows.Forms.Label
	Friend WithEvents IMPlblVehicleInfoYear As System.Windows.Forms.Label
	Friend WithEvents IMPlblVehicleInfoLicense As System.Windows.Forms.Label
	Friend WithEvents IMPlblVehicleInfoVIN As System.Windows.Forms.Label
	Friend WithEvents IMPlblInvoiceNumberData As System.Windows.Forms.Label
	Friend WithEvents IMPlblAgentNameData As System.Windows.Forms.Label
	Friend WithEvents IMPlblAgencyNameData As System.Windows.Forms.Label
	Friend WithEvents IMPlblImpoundEndData As System.Windows.Forms.Label
	Friend WithEvents IMPlblImpoundStartData As System.Windows.Forms.Label
	Friend WithEvents IMPlblQueryType As System.Windows.Forms.Label
	Friend WithEvents IMPlblCurrentQuery As System.Windows.Forms.Label
	Friend WithEvents IMPlblNavLocation As System.Windows.Forms.Label
	''' <summary>
	''' Four navigation buttons are declared here. IMPbtnLast lacks the Nav part found in the other
	''' three names, so any Handles clause or reference must use that exact name.
	''' </summary>
	Friend WithEvents IMPbtnNavFirst As System.Windows.Forms.Button
	Friend WithEvents IMPbtnNavPrev As System.Windows.Forms.Button
	Friend WithEvents IMPbtnNavNext As System.Windows.Forms.Button
    Friend WithEvents IMPbtnLast As System.Windows.Forms.Button

#End Region

End Class
