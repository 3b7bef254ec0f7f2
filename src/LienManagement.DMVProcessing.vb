' Saves DMV report and comment text as files in an invoice's IMPOUND folder and records each in
' the linked-files dataset. It also formats six-character DMV dates, checks plate-type letters,
' builds WHERE clauses for DLSDATA searches, adds or updates lien-fee charges on an impound
' invoice, and emails a lien list through AzureServices. Both save methods follow one sequence:
' prepare the invoice folder, pick a file name that avoids the base name when it exists, write the
' text, then add a linked-file row and return a path. Each message box and the input box is
' bracketed by setting ProcessingPause True before it and False after. SendMessage increments
' XProcessCount on entry and decrements it on exit, and only the call that brings the count to 1
' starts its ClassXProcessing instance.
Imports System.IO
Imports Telerik.WinControls

Partial Public Class LienManagement
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes MyText to DMVReport.txt. If that file already exists, the text goes to a name stamped
    ''' with day of month, hour, minute and second instead; for example, the 5th at 14:03:09 gives
    ''' 05140309_DMVReport.txt. Unlike SaveComments there is no copy-number loop, and the writer's
    ''' append flag is False, so a file with the same stamped name is replaced.
    ''' </summary>
    Private Function SaveDMVReport(MyText As String, MyInvoice As String) As String
        Dim MyLinkedFile As String
        ' Runs before the existence test and the write, so the folder those paths point into is
        ' handled first.
        CheckInvoiceDir("IMPOUND", MyInvoice)
        If IO.File.Exists(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\DMVReport.txt") Then
            Dim MyFileName As New System.Text.StringBuilder
            Dim MyNow As Date = Now
            MyFileName.Insert(0, Format(MyNow, "dd"))
            MyFileName.Append(Format(MyNow, "HH"))
            MyFileName.Append(Format(MyNow, "mm"))
            MyFileName.Append(Format(MyNow, "ss"))
            Dim DMVRep As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\" & MyFileName.ToString & "_DMVReport.txt", False)
            DMVRep.Write(MyText)
            DMVRep.Close()
            MyLinkedFile = MyFileName.ToString & "_DMVReport.txt"
        Else
            Dim DMVRep As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\DMVReport.txt", False)
            DMVRep.Write(MyText.ToString)
            DMVRep.Close()
            MyLinkedFile = "DMVReport.txt"
        End If
        ' Adds the row to the in-memory linked-files table only; nothing here saves the dataset.
        ' The stored folder and the returned path use different TAFiles arguments from the ones
        ' used to write the file.
        DS_Linked_Files1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(MyInvoice, TAFiles(False, "IMPOUND", "", False) & MyInvoice & "\", MyLinkedFile, "IMPOUND")
        Return TAFiles(True, "IMPOUND", "", False) & MyInvoice & "\" & MyLinkedFile
    End Function

    ''' <summary>
    ''' Same flow as SaveDMVReport, but a stamped name that is already taken gets a copy number, so
    ''' no earlier comment file is overwritten.
    ''' </summary>
    Private Function SaveComments(MyText As String, MyInvoice As String) As String
        Dim MyLinkedFile As String
        CheckInvoiceDir("IMPOUND", MyInvoice)
        If IO.File.Exists(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\Comments.txt") Then
            Dim MyFileName As New System.Text.StringBuilder
            Dim MyNow As Date = Now
            MyFileName.Insert(0, Format(MyNow, "dd"))
            MyFileName.Append(Format(MyNow, "HH"))
            MyFileName.Append(Format(MyNow, "mm"))
            MyFileName.Append(Format(MyNow, "ss"))
            Dim MyStamp As String = MyFileName.ToString
            Dim MyCopyNumber As Integer = 1
            ' Example: if 05140309_Comments.txt exists, the loop tries 05140309_2_Comments.txt,
            ' then 05140309_3_Comments.txt, and so on until a name is free.
            Do While IO.File.Exists(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\" & MyFileName.ToString & "_Comments.txt")
                MyCopyNumber += 1
                ' Emptying the builder and starting again from MyStamp keeps suffixes from piling
                ' up, so the third try is 05140309_3 rather than 05140309_2_3.
                MyFileName.Length = 0
                MyFileName.Append(MyStamp & "_" & MyCopyNumber.ToString)
            Loop
            Dim DMVRep As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\" & MyFileName.ToString & "_Comments.txt", False)
            DMVRep.Write(MyText)
            DMVRep.Close()
            MyLinkedFile = MyFileName.ToString & "_Comments.txt"
        Else
            Dim DMVRep As New IO.StreamWriter(TAFiles(True, "IMPOUND", "", True) & MyInvoice & "\Comments.txt", False)
            DMVRep.Write(MyText)
            DMVRep.Close()
            MyLinkedFile = "Comments.txt"
        End If
        DS_Linked_Files1.tbl_LINKED_FILES.Addtbl_LINKED_FILESRow(MyInvoice, TAFiles(False, "IMPOUND", "", False) & MyInvoice & "\", MyLinkedFile, "IMPOUND")
        Return TAFiles(True, "IMPOUND", "", False) & MyInvoice & "\" & MyLinkedFile
    End Function

    ''' <summary>
    ''' Inserts slashes into a six-character date. "240315" becomes "03/15/24" with Transpose, which
    ''' moves the first two characters to the end, and "24/03/15" without it.
    ''' </summary>
    Private Function FormatDMVDate(RawDate As String, Transpose As Boolean) As String
        Dim DMVDate As New System.Text.StringBuilder
        DMVDate.Insert(0, RawDate)
        ' Any other length, including an empty string, is returned exactly as given.
        If DMVDate.Length = 6 Then
            If Transpose = True Then
                Return DMVDate(2) & DMVDate(3) & "/" & DMVDate(4) & DMVDate(5) & "/" & DMVDate(0) & DMVDate(1)
            Else
                Return DMVDate(0) & DMVDate(1) & "/" & DMVDate(2) & DMVDate(3) & "/" & DMVDate(4) & DMVDate(5)
            End If
        Else
            Return RawDate
        End If
    End Function

    ''' <summary>
    ''' Accepts exactly 13 single letters, in either case: A, B, C, E, F, H, I, L, M, P, S, T and V.
    ''' Any other value, including empty or multi-character text, returns False after a modal
    ''' message listing letter meanings.
    ''' </summary>
    Private Function VerifyPlateType(MyPlateType As String) As Boolean
        Dim MyReturnBit As Boolean = False
        Dim MyReturnMessage As New System.Text.StringBuilder

        Select Case MyPlateType
            Case "A", "a"
                MyReturnBit = True
            Case "B", "b"
                MyReturnBit = True
            Case "C", "c"
                MyReturnBit = True
            Case "E", "e"
                MyReturnBit = True
            Case "F", "f"
                MyReturnBit = True
            Case "H", "h"
                MyReturnBit = True
            Case "I", "i"
                MyReturnBit = True
            Case "L", "l"
                MyReturnBit = True
            Case "M", "m"
                MyReturnBit = True
            Case "P", "p"
                MyReturnBit = True
            Case "S", "s"
                MyReturnBit = True
            Case "T", "t"
                MyReturnBit = True
            Case "V", "v"
                MyReturnBit = True
            Case Else
                MyReturnBit = False
                MyReturnMessage.Insert(0, "Plate Type must be one of the following:")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("A = Auto")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("B = Boat")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("C = Commercial")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("E = Exempt")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("F = Off(Highway)")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("H = HAM")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("I = Apportioned")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("L = Personalized")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("M = Motorcycle")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("P = Prorate")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("S = Special")
                MyReturnMessage.Append(vbCrLf)
                MyReturnMessage.Append("T = Trailer")
                ' ProcessingPause stays True only while the modal box is open.
                ProcessingPause = True
                MsgBox(MyReturnMessage.ToString, MsgBoxStyle.OkOnly, "Invalid Plate Type")
                ProcessingPause = False
        End Select

        Return MyReturnBit
    End Function

    Private Function SearchCriteria(MyField As String, MyCriteria As String) As String
        ' Single quotes are doubled before the criteria are placed inside SQL string literals, so
        ' O'Neil becomes O''Neil.
        MyCriteria = Replace(MyCriteria, "'", "''")
        Select Case MyField
            Case "SEARCH DATE (yyyymmdd)"
                ' Every branch compares an eight-digit yyyymmdd string. CONVERT style 112 yields
                ' that form directly, and the FORMAT chain builds it from padded year, month and
                ' day, so 5 March 2024 matches '20240305'. Types other than SQL use the FORMAT
                ' form.
                Select Case SQL_DatabaseType
                    Case "MDE"
                        Return " WHERE (FORMAT(YEAR(DLSDATA_DATE_UPLOAD), '000#') & FORMAT(MONTH(DLSDATA_DATE_UPLOAD), '0#') & FORMAT(DAY(DLSDATA_DATE_UPLOAD), '0#')) = '" & MyCriteria & "'"
                    Case "SQL"
                        Return " WHERE (CONVERT(VARCHAR, DLSDATA_DATE_UPLOAD, 112)) = '" & MyCriteria & "'"
                    Case Else
                        Return " WHERE (FORMAT(YEAR(DLSDATA_DATE_UPLOAD), '000#') & FORMAT(MONTH(DLSDATA_DATE_UPLOAD), '0#') & FORMAT(DAY(DLSDATA_DATE_UPLOAD), '0#')) = '" & MyCriteria & "'"
                End Select
            Case "INVOICE NUMBER"
                ' Surrounding % signs make this a contains match, so criteria 123 also finds
                ' invoice A1234.
                Return " WHERE DLSDATA_INVOICE LIKE '%" & MyCriteria & "%'"
            Case "VIN"
                Return " WHERE DLSDATA_VIN LIKE '%" & MyCriteria & "%'"
            Case "PLATE"
                Return " WHERE DLSDATA_LICENSE LIKE '%" & MyCriteria & "%'"
            Case "MAKE"
                Return " WHERE DLSDATA_MAKE LIKE '%" & MyCriteria & "%'"
            Case "MODEL"
                Return " WHERE DLSDATA_MODEL LIKE '%" & MyCriteria & "%'"
            Case "ALL IN PROGRESS"
                ' These status filters ignore MyCriteria entirely.
                Return " WHERE DLSDATA_STATUS IN (0, 1, 2)"
            Case "ALL COMPLETE"
                Return " WHERE DLSDATA_STATUS = 3"
            Case "ALL CLEARED"
                Return " WHERE DLSDATA_STATUS = 99"
            Case "SEARCH ID"
                ' IsNumeric also accepts decimals, which CInt rounds ("12.7" gives 13). Values
                ' beyond Integer range get the same message as non-numeric text.
                If IsNumeric(MyCriteria) AndAlso CDbl(MyCriteria) >= Integer.MinValue AndAlso CDbl(MyCriteria) <= Integer.MaxValue Then
                    Return " WHERE DLSDATA_SEARCHID = " & CInt(MyCriteria)
                Else
                    ProcessingPause = True
                    MsgBox("Search ID is a number. Please enter a number in the search criteria and try again.", MsgBoxStyle.OkOnly, "Non-numberic Search Criteria")
                    ProcessingPause = False
                    ' After the warning, an empty string is returned instead of a WHERE clause.
                    Return ""
                End If
            ' A blank field name and any unrecognised field name both produce the same status -1
            ' filter.
            Case ""
                Return " WHERE DLSDATA_STATUS = -1"
            Case Else
                Return " WHERE DLSDATA_STATUS = -1"
        End Select
    End Function

    ''' <summary>
    ''' Adds a LIEN FEE charge row to the invoice, up to parMaxCount rows. With parMaxCount 2 and
    ''' one existing fee, a second is added. With two existing fees, the rate is updated only when
    ''' parOverWrite is True. With no existing fee, the first one is added whatever parMaxCount is.
    ''' </summary>
    Private Sub UpdateLienFee(parInvoiceNumber As String, parFeeAmount As Double, parMaxCount As Integer, parOverWrite As Boolean)
        Dim myRecordCount As Integer = 0

        ' Nothing happens unless the charge lookup for AUTO LIEN FEE returns a count above zero.
        If Load_tbl_CHARGES(" WHERE CHARGE_DESCRIPTION LIKE '%AUTO LIEN FEE%'") > 0 Then
            myRecordCount = Load_tbl_CHARGES_IMPOUND(" WHERE (INVOICE_NUMBER = '" & Replace(parInvoiceNumber, "'", "''") & "') AND (CHARGE_DESCRIPTION = 'LIEN FEE')")
            If myRecordCount > 0 Then ' there is a lien fee already
                If myRecordCount < parMaxCount Then ' add another lien fee
                    DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(parFeeAmount, "LIEN FEE", False, "LIEN FEE", 1, 0, parInvoiceNumber)
                    Call Save_tbl_CHARGES_IMPOUND()
                Else ' max fee has been reached
                    If parOverWrite = True Then ' update the existing lien fee with current rate
                        ' Only row 0 of the loaded impound-charge table gets the new rate; any
                        ' further lien-fee rows keep their old rate.
                        DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND(0).CHARGE_BASE_RATE = parFeeAmount
                        Call Save_tbl_CHARGES_IMPOUND()
                    End If
                End If
            Else ' add first lien fee
                DS_tbl_CHARGES_IMPOUND1.tbl_CHARGES_IMPOUND.Addtbl_CHARGES_IMPOUNDRow(parFeeAmount, "LIEN FEE", False, "LIEN FEE", 1, 0, parInvoiceNumber)
                Call Save_tbl_CHARGES_IMPOUND()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for an address and sends parEmailBody through AzureServices. It returns True after a
    ''' send attempt that raised no exception, or when the user chose to clear. It returns False for
    ''' ABORT, when the portal check returns empty, when the user declines after a failed check, or
    ''' when the send throws.
    ''' </summary>
    Private Function SendMessage(parEmailBody As String) As Boolean
        Dim MyXPro As ClassXProcessing
        Dim MyTA As String
        Dim ContinueBit As Boolean

        ' Initialize

        ' handle which threads get control, and which do not
        WorkingBit = True
        ' A ClassXProcessing is created on every call, but it is started only when this call is
        ' the only one active.
        XProcessCount += 1
        MyXPro = New ClassXProcessing(10)
        If XProcessCount > 1 Then
            ' do not interfere with background stuff...
        Else
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            MyXPro.Start()
        End If

        ' get email address
        ProcessingPause = True
        MyTA = InputBox("Please enter the email address you wish to send the list to, OR" & vbCrLf & _
                        "Click the Cancel button to simply clear out the invoices." & vbCrLf & vbCrLf & _
                        "(Type ABORT to stop this tranaction completely)", "Send Email / Clear Invoices from List", "")
        ProcessingPause = False
        ' Cancel or an empty entry both arrive as an empty string and become CLEAR. ABORT must be
        ' typed in capitals to match; any other text is treated as an email address.
        If MyTA = "" Then
            ' default is to clear out the invoices
            ContinueBit = False
            MyTA = "CLEAR"
        ElseIf MyTA = "ABORT" Then
            ' abort out of this procedure
            ContinueBit = False
        Else
            ' send that little text baby
            ContinueBit = True
        End If

        Dim MyAzureServices As New TowAdminGlobal_NoObfuscate.AzureServices

        If ContinueBit = True Then
            ' check internet connection
            AppendSB("Checking Internet Connection...")
            Try
                ' An empty portal result stops the send without any message to the user.
                Dim MyInternet As String = MyAzureServices.GetPortal
                If MyInternet = "" Then
                    ContinueBit = False
                Else
                    ContinueBit = True
                End If
            Catch ex As Exception
                AppendSB(Me.Name.ToString & ": Send (1)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                ProcessingPause = True
                ' If the check throws, the user decides whether to send anyway.
                If MsgBox("The Internet connection could not be verified, do you wish to proceed anyway?", MsgBoxStyle.YesNo, "Internet Connection not Detected") = MsgBoxResult.Yes Then
                    ContinueBit = True
                Else
                    ContinueBit = False
                End If
                ProcessingPause = False
            End Try
        End If

        If ContinueBit = True Then
            SplashProgress = 60
            AppendSB("Connecting to the Communication Server...")

            Dim utf8 As New System.Text.UTF8Encoding()
            Dim MyCoNameAddress As New System.Text.StringBuilder

            MyCoNameAddress.Insert(0, CompanyName1)
            MyCoNameAddress.Replace(".", "")
            MyCoNameAddress.Replace(" ", ".")

            Dim MyReturn As Integer

            Try
                MyReturn = MyAzureServices.SendLegacySMTP(MyTA, "Lien List from " & CompanyName1, parEmailBody)
            Catch ex As Exception
                ContinueBit = False
                AppendSB(Me.Name.ToString & ": Send (2)")
                AppendSB("Message: " & ex.Message)
                AppendSB("Stack: " & ex.StackTrace)
                LogGSB()
                MyReturn = -1
            End Try

            ProcessingPause = True
            ' A return other than 1 without an exception shows no message and leaves ContinueBit
            ' as it was, so the function still returns True.
            If MyReturn = 1 Then
                MsgBox("Message was successfully routed through the communication server!", MsgBoxStyle.OkOnly Or MsgBoxStyle.DefaultButton1, "Text Messaging Success")
                ContinueBit = True
            End If
            ProcessingPause = False

        End If

        ' The clear path returns True even though nothing was sent.
        If MyTA = "CLEAR" Then
            ContinueBit = True
        End If

        SplashProgress = 99
        AppendSB("End Send Email Message")
        LogGSB()

        ' determine if we should kill off or keep the processing loop running (true = loop running)
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            MyXPro = Nothing
            GC.Collect()
        End If

        Return ContinueBit

    End Function

End Class
