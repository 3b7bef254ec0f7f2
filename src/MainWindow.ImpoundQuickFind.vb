Imports System.Math
Imports System.Data.OleDb

Partial Public Class MainWindow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up one invoice number typed on the Impound tab, loads the main and state datasets, and
    ''' on a match opens the impound details tab. xCounted records whether this call still owes a
    ''' decrement of XProcessCount, so the Catch block can restore the counter exactly once.
    ''' </summary>
    Private Sub IMPbtnQuickFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPbtnQuickFind.Click
        Dim xCounted As Boolean = False
        Try
            ' An empty box does nothing except fall through to clearing the text.
            If IMPtxtQuickFind.Text = "" Then
            Else
                WorkingBit = True
                XProcessCount = XProcessCount + 1
                xCounted = True
                Dim xFinish As String
                Dim xProcessing As ClassXProcessing = New ClassXProcessing(10)
                ' XProcessCount is a shared nesting counter: only the outermost operation, where
                ' the count is 1, resets the splash progress and starts the processing object.
                If XProcessCount > 1 Then
                Else
                    XProcessCount = 1
                    SplashProgressMax = 100
                    SplashProgress = 1
                    xProcessing.Start()
                End If
                AppendSB("Impound Search - Click Quick Search")
                xFinish = IMPInvoiceNumber(IMPtxtQuickFind.Text)

                ' Only CA and IN have a lien adapter whose query text is replaced with StateSQL
                ' before loading; every other state leaves its adapters unchanged.
                Select Case StateName
                    Case "FL", "TX", "WA"

                    Case "CA"
                        OleDbSelectCommand16.CommandText = StateSQL
                    Case "IN"
                        DA_tbl_LIEN_IN.SelectCommand.CommandText = StateSQL
                    Case Else


                End Select

                DA_Impound_Info.SelectCommand.CommandText = xFinish
                DA_Impound_Info_CommandText = xFinish
                DA_Lien_CommandText = StateSQL

                SplashProgress = SplashProgress + 50
                AppendSB("Call Load Dataset")
                ' Both fills run with KeepDBConnectionOpen set, and the connection is closed
                ' explicitly once the flag is cleared.
                KeepDBConnectionOpen = True
                LoadDataSet()
                StateFillDataSet()
                KeepDBConnectionOpen = False
                oConnTowAdmin.Close()

                ' DBLockedProceed is read after the load; when it is False, OopsMessage carries
                ' the reason shown to the user.
                If DBLockedProceed Then
                    ' A positive row count on qry_IMPOUND_INFO means the invoice matched, so the
                    ' saved command texts now describe the bound rows.
                    If (BindingContext(DS_Impound_Info1, "qry_IMPOUND_INFO").Count > 0) Then

                        DA_Impound_Info_CommandText = DA_Impound_Info.SelectCommand.CommandText
                        DA_Lien_CommandText = StateSQL
                        DS_Impound_Info1_PositionChanged()

                        MasterTab.SelectedIndex = TPImpound.TabIndex
                        ImpoundTab.SelectedIndex = TPImpoundDetails.TabIndex

                        IMPlblQueryType.Text = "Quick Find: Invoice Number " + IMPtxtQuickFind.Text

                    Else
                        ProcessingPause = True
                        MsgBox("No record found with Invoice Number " + IMPtxtQuickFind.Text, , "Record Not Found")
                        ProcessingPause = False
                    End If
                Else
                    ProcessingPause = True
                    MsgBox("Unable to Load Impound Information (MainWindow_QuickFind). Exception Code:" _
                    + vbCrLf + vbCrLf + OopsMessage, , "Load Impound Information Failed")
                    ProcessingPause = False
                    AppendSB("Load Dataset Failed - MainWindow_QuickFind")
                End If
                AppendSB("End Click Quick Search")
                LogGSB()
                ' Clearing xCounted right after the decrement stops the Catch block from
                ' decrementing a second time if a later step throws.
                XProcessCount = XProcessCount - 1
                xCounted = False
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                    xProcessing = Nothing
                    GC.Collect()

                End If
            End If
            IMPtxtQuickFind.Text = ""
        Catch ex As Exception
            KeepDBConnectionOpen = False
            oConnTowAdmin.Close()
            If xCounted Then
                XProcessCount = XProcessCount - 1
                If XProcessCount <= 0 Then
                    XProcessCount = 0
                    WorkingBit = False
                End If
            End If
            AppendSB(Me.Name.ToString + ": IMP QuickFind")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            Call MsgBox("An error has been detected: " & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, , Me.Text.ToString & " Error")
            SplashPause = False
            ProcessingPause = False
        End Try
    End Sub


    ''' <summary>
    ''' Typing in the box makes the quick-find button the form's AcceptButton, so pressing Enter
    ''' runs the search.
    ''' </summary>
    Private Sub IMPtxtQuickFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IMPtxtQuickFind.TextChanged
        AcceptButton = IMPbtnQuickFind
    End Sub

End Class
