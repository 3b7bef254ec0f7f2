Partial Public Class DS_tbl_PAYMENTS_IMPOUND
End Class
