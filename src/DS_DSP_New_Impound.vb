Partial Class DS_DSP_New_Impound
End Class
