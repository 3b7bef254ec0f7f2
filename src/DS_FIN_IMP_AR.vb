Partial Class DS_FIN_IMP_AR
End Class
