Partial Class DSPNewTransport1
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents DS_TRN_Invoice1 As TowAdmin.DS_TRN_Invoice
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents btnAutoNumber As System.Windows.Forms.Button
    Friend WithEvents DS_DSP_New_Transport1 As TowAdmin.DS_DSP_New_Transport
    Friend WithEvents DS_DSP_New_Tra_Disp1 As TowAdmin.DS_DSP_New_Tra_Disp
    Friend WithEvents lblTRABaseRate As System.Windows.Forms.Label
    Friend WithEvents lblTRABillingName As System.Windows.Forms.Label
    Friend WithEvents lblTRACallNumber As System.Windows.Forms.Label
    Friend WithEvents lblTRAComments As System.Windows.Forms.Label
    Friend WithEvents lblTRACompanyName As System.Windows.Forms.Label
    Friend WithEvents lblTRAContactName As System.Windows.Forms.Label
    Friend WithEvents lblTRAContactPhone As System.Windows.Forms.Label
    Friend WithEvents lblTRADropAddress As System.Windows.Forms.Label
    Friend WithEvents lblTRADropCity As System.Windows.Forms.Label
    Friend WithEvents lblTRADropLocation As System.Windows.Forms.Label
    Friend WithEvents lblTRAEmployee As System.Windows.Forms.Label
    Friend WithEvents lblTRAExtraMiles As System.Windows.Forms.Label
    Friend WithEvents lblTRAExtraMilesRate As System.Windows.Forms.Label
    Friend WithEvents lblTRAInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents lblTRAPickupAddress As System.Windows.Forms.Label
    Friend WithEvents lblTRAPickupCity As System.Windows.Forms.Label
    Friend WithEvents lblTRAPickupLocation As System.Windows.Forms.Label
    Friend WithEvents lblTRAPONumber As System.Windows.Forms.Label
    Friend WithEvents lblTRATaxRate As System.Windows.Forms.Label
    Friend WithEvents lblTRATotalDistance As System.Windows.Forms.Label
    Friend WithEvents lblTRATowEnd As System.Windows.Forms.Label
    Friend WithEvents lblTRATowStart As System.Windows.Forms.Label
    Friend WithEvents lblTRATruckNumber As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleBody As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleColor As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleDriverNumber As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleDriverState As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleLicenseNumber As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleLicenseState As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleLicenseType As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleLicenseYear As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleMake As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleModel As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleVIN As System.Windows.Forms.Label
    Friend WithEvents lblTRAVehicleYear As System.Windows.Forms.Label
    Friend WithEvents lblDSPBaseRate As System.Windows.Forms.Label
    Friend WithEvents lblDSPBillingName As System.Windows.Forms.Label
    Friend WithEvents lblDSPCallNumber As System.Windows.Forms.Label
    Friend WithEvents lblDSPComments As System.Windows.Forms.Label
    Friend WithEvents lblDSPCompanyName As System.Windows.Forms.Label
    Friend WithEvents lblDSPContactName As System.Windows.Forms.Label
    Friend WithEvents lblDSPContactPhone As System.Windows.Forms.Label
    Friend WithEvents lblDSPDropAddress As System.Windows.Forms.Label
    Friend WithEvents lblDSPDropCity As System.Windows.Forms.Label
    Friend WithEvents lblDSPDropLocation As System.Windows.Forms.Label
    Friend WithEvents lblDSPDropTime As System.Windows.Forms.Label
    Friend WithEvents lblDSPEmployee As System.Windows.Forms.Label
    Friend WithEvents lblDSPExtraMiles As System.Windows.Forms.Label
    Friend WithEvents lblDSPExtraMilesRate As System.Windows.Forms.Label
    Friend WithEvents lblDSPInvoiceNumber As System.Windows.Forms.Label
    Friend WithEvents lblDSPPickupAddress As System.Windows.Forms.Label
    Friend WithEvents lblDSPPickupCity As System.Windows.Forms.Label
    Friend WithEvents lblDSPPickupLocation As System.Windows.Forms.Label
    Friend WithEvents lblDSPPickupTime As System.Windows.Forms.Label
    Friend WithEvents lblDSPPONumber As System.Windows.Forms.Label
    Friend WithEvents lblDSPTaxRate As System.Windows.Forms.Label
    Friend WithEvents lblDSPTotalDistance As System.Windows.Forms.Label
    Friend WithEvents lblDSPTruckNumber As System.Windows.Forms.Label
    Friend WithEvents DA_tbl_SECLOG As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand23 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DS_tbl_SECLOG1 As TowAdmin.DS_tbl_SECLOG
    Friend WithEvents OleDbInsertCommand As System.Data.OleDb.OleDbCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
