Imports System.Threading

Public Class ClassTalvetiaHelpSystem

    'Somewhere there has to be some global variables for
    'all the data.  I'll just use whatever TowAdmin uses.
    'Sigh....Need to redo that one of these days.  Rather
    'quickly.... But the Program seems to work well.  I
    'guess VB is also the most forgiving...
    '
    '	Cannot have global data here, all models are in 
    '	models directory but use a common file for globals.
    '
    '

    Dim ID As Integer
    Dim Thread As Thread

    ''' <summary>
    ''' Nothing runs until Start.
    ''' </summary>
    Public Sub New(ByVal ThreadID As Integer)
        ID = ThreadID
        Thread = New Thread(AddressOf Run)
    End Sub

    ' Shown by the calling (main) thread: Mono's windows are not safe on a second thread.
    Public Sub Start()
        Run()
    End Sub

    ''' <summary>
    ''' Start returns once the help window is closed.
    ''' </summary>
    Private Sub Run()
        Dim TalvetiaHelpSystem As New TalvetiaHelpSystem
        TalvetiaHelpSystem.ShowDialog()

        'At this point, MyThread has finished its job so we may
        'dispose of it.

        TalvetiaHelpSystem.Dispose()

    End Sub

End Class
