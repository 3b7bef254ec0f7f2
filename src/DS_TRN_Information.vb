Partial Class DS_TRN_Information
End Class
