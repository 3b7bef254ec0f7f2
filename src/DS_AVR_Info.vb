' Typed DataSet DS_AVR_Info (its adapters add the tables), written from the code that uses it.
Public Class DS_AVR_Info
    Inherits Global.System.Data.DataSet
End Class
