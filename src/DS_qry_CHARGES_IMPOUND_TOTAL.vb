' Typed DataSet DS_qry_CHARGES_IMPOUND_TOTAL (its adapters add the tables), written from the code that uses it.
Public Class DS_qry_CHARGES_IMPOUND_TOTAL
    Inherits Global.System.Data.DataSet
End Class
