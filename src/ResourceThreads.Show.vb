Partial Public Class ResourceThreads

    ''' <summary>
    ''' ClassResourceThreads shows this form from a thread of its own, and Load does the work and closes it.
    ''' Mono's windows are not safe on a second thread (see XProcessing): the window thread shows it.
    ''' </summary>
    Public Shadows Sub Show()
        XProcessing.WindowThreadForm().Invoke(New MethodInvoker(AddressOf MyBase.Show))
    End Sub

End Class
