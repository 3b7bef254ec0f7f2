Partial Class DS_DLSConfig
End Class
