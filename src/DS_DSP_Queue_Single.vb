Partial Class DS_DSP_Queue_Single
End Class
