' Typed DataSet DS_MAIN_Print_NOI (its adapters add the tables), written from the code that uses it.
Public Class DS_MAIN_Print_NOI
    Inherits Global.System.Data.DataSet
End Class
