Imports System.Threading

Public Class ClassResourceThreads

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
    Dim QueryType As String
    Dim QueryDate As Date

    ''' <summary>
    ''' If anything here throws, it is only logged and Thread may stay Nothing; Start then fails and
    ''' logs that too.
    ''' </summary>
    Public Sub New(ByVal ThreadID As Integer, ByVal MyQueryType As String, ByVal MyQueryDate As Date)
        Try
            ID = ThreadID
            QueryType = MyQueryType
            QueryDate = MyQueryDate
            Thread = New Thread(AddressOf Run)
        Catch ex As Exception
            AppendSB("ClassResourceThreads: New")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try
    End Sub

    Public Sub Start()
        Try
            ' A second call throws ThreadStateException, which is caught and logged.
            Thread.Start()
        Catch ex As Exception
            AppendSB("ClassResourceThreads: Start")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

    ''' <summary>
    ''' QueryType and QueryDate go to the form unchanged. Show returns without waiting for the form
    ''' to close, so this method ends right after the form is displayed.
    ''' </summary>
    Private Sub Run()
        Try
            Dim ResourceThreads As New ResourceThreads(QueryType, QueryDate)

            'This is a form that is tied to the UI
            ResourceThreads.Show()

            'At this point, MyThread has finished its job so we may
            'dispose of it.

            ResourceThreads = Nothing

            'Cleanup and collect the garbage
            GC.Collect()
        Catch ex As Exception
            AppendSB("ClassResourceThreads: Run")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

End Class
