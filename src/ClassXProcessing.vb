Imports System.Threading

Public Class ClassXProcessing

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
    ' Set once the busy dialog is made, so a caller that waits on it knows the dialog is up.
    Friend ProcessComplete As Boolean

    ''' <summary>
    ''' If creation fails it is only logged; Start then meets a Nothing thread and logs that failure
    ''' too.
    ''' </summary>
    Public Sub New(ByVal ThreadID As Integer)
        Try
            ID = ThreadID

            Thread = New Thread(AddressOf Run)
        Catch ex As Exception
            AppendSB("ClassXProcessing: New")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

    Public Sub Start()
        Try
            Thread.Start()
        Catch ex As Exception
            AppendSB("ClassXProcessing: Start")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

    Private Sub Run()
        Try
            ' Using disposes the form when the block ends, including when an exception is logged
            ' below.
            Using XProcessing As New XProcessing
                ProcessComplete = True
                'Thread safe:
                XProcessing.ShowDialog()

                'Waits until processing has completed
                While WorkingBit
                    ' After the dialog closes, this thread spins, yielding each pass, until
                    ' WorkingBit is false; disposal waits for that.
                    System.Threading.Thread.Sleep(0)
                End While

            End Using

        Catch ex As Exception
            AppendSB("ClassXProcessing: Run")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        End Try

    End Sub

End Class
