' Typed DataSet DS_IMP_Print_Charges (its adapters add the tables), written from the code that uses it.
Public Class DS_IMP_Print_Charges
    Inherits Global.System.Data.DataSet
End Class
