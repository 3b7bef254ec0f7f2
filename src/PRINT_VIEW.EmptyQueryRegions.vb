Imports TowAdmin.PDF_CREATOR.PrnStr
Imports TowAdmin.BarcodeDotNet


Partial Public Class PRINT_VIEW
    Inherits System.Windows.Forms.Form

#Region "DS_qry_TRANSPORT_PRINT_DATA"
#End Region
#Region "DS_qry_CHARGES_IMPOUND_TOTAL"

#End Region
#Region "DS_qry_CHARGES_TRANSPORT_TOTAL"
#End Region
End Class
