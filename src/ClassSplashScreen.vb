Imports System.Threading

Public Class ClassSplashScreen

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
    ''' Nothing runs until Start; a second Start throws ThreadStateException.
    ''' </summary>
    Public Sub New(ByVal ThreadID As Integer)
        ID = ThreadID
        Thread = New Thread(AddressOf Run)
    End Sub

    Public Sub Start()
        Thread.Start()
    End Sub

    Private Sub Run()
        Dim SplashScreen As New SplashScreen

        'Thread safe:
        SplashScreen.ShowDialog()

        'Waits until main program signals that it is done loading (0% / 100%)
        While SplashProgress > 100
            ' Reached only after the splash dialog closes; then this thread spins, yielding its
            ' time slice each pass, while SplashProgress is above 100.
            System.Threading.Thread.Sleep(0)
        End While

        'At this point, MyThread has finished its job so we may
        'dispose of it.

        SplashScreen.Dispose()
        SplashScreen = Nothing

    End Sub

End Class
