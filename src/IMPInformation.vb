' Declares the per-instance state and controls of a Windows Forms dialog built around a tab
' control with pages for tow, storage, billing, vehicle and owner details, closed by Apply and
' Cancel buttons. OleDb data adapters for notes and impound charges sit beside typed datasets for
' notes, impound charges and impounds, plus one OleDb connection. The Boolean and numeric fields
' hold values between event handlers for the life of one form instance.
Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    'INITIALIZE MODULE LEVEL VARIABLES

    Dim lclTotalPaymentAmount As Single
    ''' <summary>
    ''' A class-level Dim is a Private instance field, so each open form keeps its own copy; the
    ''' Booleans start False and the numbers 0 until code sets them.
    ''' </summary>
    Dim lclShowStorage As Boolean
    Dim lclShowBilling As Boolean
    ''' <summary>
    ''' This is a Double, while the payment total above is a Single; arithmetic mixing them is done
    ''' in Double, and narrowing a result back to Single can lose precision.
    ''' </summary>
    Dim plvSalvageValue As Double
    Dim lclAgencyFlat As Boolean

    ''' <summary>
    ''' Stays Nothing unless code assigns it, so any disposal code that walks it must check for
    ''' Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach with Handles clauses, and assigning a new control to a field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents BILlblData_PickupRate As System.Windows.Forms.Label
    Friend WithEvents BILlblData_DropRate As System.Windows.Forms.Label
    Friend WithEvents MSCbtnView As System.Windows.Forms.Button
    Friend WithEvents MSCgbxNotes As System.Windows.Forms.GroupBox
    Friend WithEvents MSCbtnAddNote As System.Windows.Forms.Button
    Friend WithEvents MSCbtnEditNotes As System.Windows.Forms.Button
    ''' <summary>
    ''' The adapter only runs a command once it is assigned to its SelectCommand, InsertCommand,
    ''' UpdateCommand or DeleteCommand property.
    ''' </summary>
    Friend WithEvents DA_tbl_NOTES As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_NOTES1 As TowAdmin.DS_tbl_NOTES
    Friend WithEvents MSCtxtNotes As System.Windows.Forms.TextBox
    Friend WithEvents TOWgbxReceiptComments As System.Windows.Forms.GroupBox
    Friend WithEvents TOWtxtTowMethod As System.Windows.Forms.TextBox
    Friend WithEvents TOWlblTowMethod As System.Windows.Forms.Label
    Friend WithEvents TOWtxtReceiptComments As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BILbtnCollectionsAmount As System.Windows.Forms.Button
    Friend WithEvents BILtxtCollectionsAmount As System.Windows.Forms.TextBox
    Friend WithEvents TOWbtnCopyImpLoc As System.Windows.Forms.Button
    Friend WithEvents BILbtnMileageCalc As System.Windows.Forms.Button
    Friend WithEvents DS_tbl_CHARGES_IMPOUND1 As TowAdmin.DS_tbl_CHARGES_IMPOUND
    Friend WithEvents DA_tbl_CHARGES_IMPOUND As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents STObtnGetAuctionData As System.Windows.Forms.Button
    Friend WithEvents STOlblYardArrival As System.Windows.Forms.Label
    Friend WithEvents STOdtpYardArrival As System.Windows.Forms.DateTimePicker
    Friend WithEvents IMPpnlBase1 As System.Windows.Forms.Panel
    Friend WithEvents IMPpnlBase2 As System.Windows.Forms.Panel
    Friend WithEvents IMPbtnCancel As System.Windows.Forms.Button
    Friend WithEvents IMPtbcMain As System.Windows.Forms.TabControl
    Friend WithEvents IMPbtnApply As System.Windows.Forms.Button
    Friend WithEvents TPTowInfo As System.Windows.Forms.TabPage
    Friend WithEvents TPStorageInfo As System.Windows.Forms.TabPage
    Friend WithEvents TPBillingInfo As System.Windows.Forms.TabPage
    ''' <summary>
    ''' When this connection is closed, an adapter's Fill or Update opens it and closes it again
    ''' afterwards.
    ''' </summary>
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_tbl_IMPOUNDS1 As TowAdmin.DS_tbl_IMPOUNDS
    Friend WithEvents TPVehicleInfo As System.Windows.Forms.TabPage
    Friend WithEvents TPOwnerInfo As System.Windows.Forms.TabPage
    Friend WithEvents OWNgbxLO As System.Windows.Forms.GroupBox
    Friend WithEvents OWNlblLOPhone As System.Windows.Forms.Label
    Friend WithEvents OWNlblLOZip As System.Windows.Forms.Label
    Friend WithEvents OWNlblLOState As System.Windows.Forms.Label
    Friend WithEvents OWNlblLOCity As System.Windows.Forms.Label
    Friend WithEvents OWNlblLOAddress As System.Windows.Forms.Label
    Friend WithEvents OWNlblLOName As System.Windows.Forms.Label
    ''' <summary>
    ''' A cleared TextBox returns an empty string rather than Nothing, so numeric use of the phone
    ''' or zip needs explicit parsing.
    ''' </summary>
    Friend WithEvents OWNtxtLOPhone As System.Windows.Forms.TextBox
    Friend WithEvents OWNtxtLOZip As System.Windows.Forms.TextBox
    Friend WithEvents OWNtxtLOState As System.Windows.Forms.TextBox
    Friend WithEvents OWNtxtLOCity As System.Windows.Forms.TextBox
    Friend WithEvents OWNtxtLOAddress As System.Windows.Forms.TextBox
    Friend WithEvents OWNtxtLOName As System.Windows.Forms.TextBox

End Class
