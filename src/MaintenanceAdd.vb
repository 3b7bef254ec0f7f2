' Add a truck expense (Maintenance > Add): MaintenanceEdit with no row loaded.
Public Class MaintenanceAdd
    Inherits MaintenanceEdit
    Public Sub New()
        MyBase.New()
        AddMode = True
        Text = "Add Vehicle Expenditure"
    End Sub
End Class
