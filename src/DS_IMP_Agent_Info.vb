' Typed DataSet DS_IMP_Agent_Info (its adapters add the tables), written from the code that uses it.
Public Class DS_IMP_Agent_Info
    Inherits Global.System.Data.DataSet
End Class
