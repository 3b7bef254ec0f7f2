Partial Class DS_Truck_Info
End Class
