' Holds the code behind an about form, a hidden diagnostic mail reader and a hidden batch-print
' command. On load, the form builds the connection string for OleDbConnection1 from TowAdminGlobal
' settings while TowAdminGlobal.SubFormLoading is raised. MAPITest holds a plain-text IMAP session
' over a TcpClient. It logs in, selects a mailbox and, for each message, fetches the transfer
' encoding, sender, subject and first body part, collecting the whole exchange in one
' StringBuilder that ends up in txtDiag. Each command's tag comes from IMAPCommandID, which
' advances a counter owned by the caller. Double-clicking PictureBox1 routes a typed command to
' ExecutePictureBox, which prints a fixed list of report templates for one invoice number through
' shared TowAdminGlobal state and a reused PRINT_VIEW dialog.
Imports System.ComponentModel
Imports System.Net.Sockets

Public Partial Class AboutTALVETIA

    ''' <summary>
    ''' The SubFormLoading flag is raised at the start and lowered at the end, so it is True for
    ''' exactly the span in which the connection string is being built.
    ''' </summary>
    Private Sub AboutTALVETIA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TowAdminGlobal.SubFormLoading = True

        Dim gXProcessing As New TowAdminGlobal_NoObfuscate.PDFDocumentProcessing

        '********************************************************************************
        '* IMPLEMENT OLEDB CONNECTIONS HERE
        '********************************************************************************
        OleDbConnection1.ConnectionString = TowAdminGlobal.SetConnectionString(TowAdminGlobal.SQL_DatabaseType, TowAdminGlobal.SQL_ServerName, TowAdminGlobal.SQL_ComputerName, TowAdminGlobal.gvUseArchive)
        '********************************************************************************
        '* END -  IMPLEMENT OLEDB CONNECTIONS HERE
        '********************************************************************************
        TowAdminGlobal.SubFormLoading = False
    End Sub

    Private Sub AlletixTest()
    End Sub

    ''' <summary>
    ''' Runs a line-oriented IMAP dialogue by hand. Each command is written to the stream, followed
    ''' by a fixed one-second sleep, one blocking ReadLine, and then more reads for as long as Peek
    ''' reports a pending character. Every stage after the connect runs only if parValidate is still
    ''' True from the stage before. Every line received is appended to myStringBuilderIn, and short
    ''' progress notes go through TowAdminGlobal.AppendSB.
    ''' </summary>
    Private Sub MAPITest()

        ' The transcript is written into txtDiag at the very end, so the box is made visible
        ' before the session starts.
        txtDiag.Visible = True

        Dim nwStream As System.IO.Stream
        Dim nwreader As System.IO.StreamReader
        Dim myStringBuilderIn As New System.Text.StringBuilder
        Dim myStringBuilderOut As New System.Text.StringBuilder
        Dim tcpClient As System.Net.Sockets.TcpClient
        Dim SendBuff() As Byte
        Dim IMClearDataBuff() As Byte
        Dim returndata As String
        Dim passCom As String
        Dim parValidate As Boolean = False
        ' This is the tag counter. IMAPCommandID increments it before use, so the first command
        ' sent is tagged "101 " and each later command gets the next integer.
        Dim parCommandID As Integer = 100
        ' This is set from the EXISTS count returned by SELECT. It stays 0 if that line is not
        ' seen, and then the per-message loop does not run at all.
        Dim numEmails As Integer = 0
        Dim indxEmail As Integer = 0
        ' This holds the per-message transfer encoding as 0 (unrecognised or absent), 8 or 64, and
        ' it chooses how the body's first lines are read.
        Dim Encoding As Integer = 0
        ' This counts Base64 decode failures across the whole run, not per message, because it is
        ' declared once out here.
        Dim ErrorCount As Integer = 0

        TowAdminGlobal.AppendSB("Open Telnet Connection to Exchange Server")

        Try
            ' Port 143 is the standard unencrypted IMAP port, so every command, including the
            ' LOGIN credentials, travels as clear ASCII text.
            tcpClient = New System.Net.Sockets.TcpClient()
            tcpClient.Connect("192.168.123.221", 143)
            nwStream = tcpClient.GetStream()
            ' The reader wraps the same NetworkStream that the commands are written to, so reads
            ' and writes share one connection.
            nwreader = New System.IO.StreamReader(nwStream)

            ' The first ReadLine blocks until the server sends its greeting line.
            returndata = nwreader.ReadLine
            ' Inserting at index 0 of an empty builder has the same effect as Append.
            myStringBuilderIn.Insert(0, returndata & vbCrLf)

            ' Peek > 0 lets the loop continue only while another character is already available.
            ' This is why each command is followed by a pause that gives the whole reply time to
            ' arrive before draining starts.
            While nwreader.Peek > 0
                returndata = nwreader.ReadLine
                myStringBuilderIn.Append(returndata & vbCrLf)
            End While

            ' Like with * wildcards accepts the banner text anywhere in the line. Only the last
            ' line drained is tested, because returndata is overwritten on each read.
            If returndata Like "*OK Microsoft Exchange Server*" Then
                parValidate = True
            Else
                parValidate = False
                myStringBuilderIn.Append("Failed to connect to Exchange Server" & vbCrLf)
            End If

        Catch ex As Exception
            ' On any failure while connecting or reading the greeting, the message is shown and
            ' the routine exits before any login. The inner Try keeps an error during cleanup from
            ' escaping the handler.
            MsgBox(ex.Message)
            Try
                If tcpClient IsNot Nothing Then tcpClient.Close()
                nwreader.Close()
                nwStream.Close()
            Catch exX As Exception
                MsgBox("Failed to close Telnet Connection", MsgBoxStyle.OkOnly, "Close Telnet Session")
            End Try

            Exit Sub
        End Try

        ' This logs whatever line was read last, which is the greeting line or the last line
        ' drained after it.
        TowAdminGlobal.AppendSB(returndata)
        TowAdminGlobal.AppendSB("Telnet Established, Log into Exchange")

        'Login
        If parValidate Then
            Try
                ' The tag and the command are joined into one line, for example "101 LOGIN ..."
                ' when the counter starts at 100.
                passCom = IMAPCommandID(parCommandID) & "LOGIN imapuser IMAP_PASSWORD_PLACEHOLDER"
                IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                ' The write length is the command length plus 2 for the CRLF. This matches the
                ' byte count because ConvertStringToByteArray produces exactly one ASCII byte per
                ' character.
                nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                ' The one-second pause exists so the Peek-driven drain below sees the whole reply.
                ' With a shorter pause, lines from this reply could be left behind and read as the
                ' reply to the next command.
                System.Threading.Thread.Sleep(1000)

                returndata = nwreader.ReadLine
                myStringBuilderIn.Append(returndata & vbCrLf)
                While nwreader.Peek > 0
                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)
                End While

                ' A successful login ends with a tagged line such as "101 OK LOGIN completed", and
                ' that tagged line is the last line drained.
                If returndata Like "*OK LOGIN completed*" Then
                    parValidate = True
                Else
                    parValidate = False
                    myStringBuilderIn.Append("Failed to log into Exchange Server" & vbCrLf)
                End If

            Catch ex As Exception
                ' A failure here only shows the message. parValidate keeps its previous value,
                ' which is True, so the SELECT stage is still attempted.
                MsgBox(ex.Message)
            End Try
        Else
        End If

        TowAdminGlobal.AppendSB(returndata)
        TowAdminGlobal.AppendSB("SELECT INBOX/TEST")

        'Select INBOX/TEST
        If parValidate Then
            Try
                ' The mailbox name INBOX/TEST assumes '/' as the hierarchy separator between INBOX
                ' and its child folder.
                passCom = IMAPCommandID(parCommandID) & "SELECT INBOX/TEST"
                IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                System.Threading.Thread.Sleep(1000)

                returndata = nwreader.ReadLine
                myStringBuilderIn.Append(returndata & vbCrLf)

                ' Only the first reply line is examined for the count. For "* 5 EXISTS", removing
                ' "* " gives "5 EXISTS", removing " EXISTS" gives "5", and CInt gives 5. Any other
                ' leftover text makes CInt throw, the Catch below reports it, and numEmails stays
                ' 0.
                If returndata Like "*EXIST*" Then
                    returndata = returndata.Replace("* ", "")
                    returndata = returndata.Replace(" EXISTS", "")
                    numEmails = CInt(returndata.Trim)
                    TowAdminGlobal.AppendSB(CStr(numEmails) & " Emails Found")
                End If

                While nwreader.Peek > 0
                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)
                End While

                ' SELECT succeeds only if the last drained line contains "SELECT completed".
                ' Otherwise the per-message loop is skipped.
                If returndata Like "*SELECT completed*" Then
                    parValidate = True
                Else
                    parValidate = False
                    myStringBuilderIn.Append("Failed to connect to INBOX/TEST" & vbCrLf)
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        Else
        End If

        TowAdminGlobal.AppendSB("Read and parse all emails")

        'Execute Email Processing Loop
        If parValidate Then

            Try

                ' IMAP message sequence numbers are 1-based, so with numEmails = 3 the loop
                ' fetches messages 1, 2 and 3 while indxEmail runs from 0 to 2.
                While indxEmail < numEmails

                    ' Encoding is reset for each message so that one message's Base64 or 8-bit
                    ' setting cannot carry over into the next.
                    Encoding = 0

                    ' These are declared inside the loop, so sender, subject and dispatch status
                    ' start empty for every message.
                    Dim strFrom As String = ""
                    Dim strSub As String = ""
                    Dim strDispatch As String = ""

                    ' Under the IMAP standard, a BODY[...] fetch (unlike BODY.PEEK) also marks the
                    ' message as seen on the server. This command asks for just the one header
                    ' field.
                    passCom = IMAPCommandID(parCommandID) & "FETCH " & CStr(indxEmail + 1) & " BODY[HEADER.FIELDS (CONTENT-TRANSFER-ENCODING)]"
                    IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                    nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                    System.Threading.Thread.Sleep(1000)

                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)

                    ' For "Content-Transfer-Encoding: base64", stripping the field name and every
                    ' space leaves "base64", which selects 64. The match is exact and
                    ' case-sensitive, so values such as "7bit", "quoted-printable" or "BASE64"
                    ' fall to 0.
                    If returndata Like "*Content-Transfer-Encoding:*" Then
                        returndata = returndata.Replace("Content-Transfer-Encoding:", "")
                        returndata = returndata.Replace(" ", "")
                        Select Case returndata
                            Case "8bit", "8-bit", "8 bit", "8Bit", "8-Bit", "8 Bit"
                                Encoding = 8
                            Case "base64", "Base64", "base 64", "Base 64"
                                Encoding = 64
                            Case Else
                                Encoding = 0
                        End Select
                    End If

                    ' The header usually arrives after the untagged "* n FETCH" line, so each
                    ' drained line is checked again. If several lines match, the last one decides
                    ' Encoding.
                    While nwreader.Peek > 0
                        returndata = nwreader.ReadLine
                        myStringBuilderIn.Append(returndata & vbCrLf)

                        If returndata Like "*Content-Transfer-Encoding:*" Then
                            returndata = returndata.Replace("Content-Transfer-Encoding:", "")
                            returndata = returndata.Replace(" ", "")
                            Select Case returndata
                                Case "8bit", "8-bit", "8 bit", "8Bit", "8-Bit", "8 Bit"
                                    Encoding = 8
                                Case "base64", "Base64", "base 64", "Base 64"
                                    Encoding = 64
                                Case Else
                                    Encoding = 0
                            End Select
                        End If
                    End While

                    ' This records whether the fetch ended in OK. The While condition never tests
                    ' parValidate, so the next fetch is sent whatever the result.
                    If returndata Like "*OK*" Then
                        parValidate = True
                    Else
                        parValidate = False
                    End If

                    ' The transcript records the numeric code (0, 8 or 64), not the header text.
                    myStringBuilderIn.Append("Encoding: " & Encoding.ToString & vbCrLf)
                    TowAdminGlobal.AppendSB(Encoding.ToString)

                    'Get From
                    passCom = IMAPCommandID(parCommandID) & "FETCH " & CStr(indxEmail + 1) & " BODY[HEADER.FIELDS (FROM)]"
                    ' The next request fetches only the From header. The parsing below removes
                    ' every space, so "From: Dispatch Desk" is stored as "DispatchDesk".
                    IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                    nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                    System.Threading.Thread.Sleep(1000)

                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)

                    If returndata Like "*From:*" Then
                        returndata = returndata.Replace("From:", "")
                        returndata = returndata.Replace(" ", "")
                        strFrom = returndata.ToString
                    End If

                    ' As with the encoding header, the From line normally follows the FETCH
                    ' response line, and the last matching line wins.
                    While nwreader.Peek > 0
                        returndata = nwreader.ReadLine
                        myStringBuilderIn.Append(returndata & vbCrLf)

                        If returndata Like "*From:*" Then
                            returndata = returndata.Replace("From:", "")
                            returndata = returndata.Replace(" ", "")
                            strFrom = returndata.ToString
                        End If
                    End While

                    If returndata Like "*OK*" Then
                        parValidate = True
                    Else
                        parValidate = False
                    End If

                    myStringBuilderIn.Append("Email is From: " & strFrom & vbCrLf)
                    TowAdminGlobal.AppendSB(strFrom.ToString)

                    'Get Subject
                    passCom = IMAPCommandID(parCommandID) & "FETCH " & CStr(indxEmail + 1) & " BODY[HEADER.FIELDS (SUBJECT)]"
                    ' The next request fetches only the Subject header, parsed the same way as
                    ' From. For example, "Subject: 10-97 pickup" becomes "10-97pickup".
                    IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                    nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                    System.Threading.Thread.Sleep(1000)

                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)

                    If returndata Like "*Subject:*" Then
                        returndata = returndata.Replace("Subject:", "")
                        returndata = returndata.Replace(" ", "")
                        strSub = returndata.ToString
                    End If

                    ' Lines are drained to the end of this reply so that the following BODY[1]
                    ' fetch starts reading from its own response.
                    While nwreader.Peek > 0
                        returndata = nwreader.ReadLine
                        myStringBuilderIn.Append(returndata & vbCrLf)

                        If returndata Like "*Subject:*" Then
                            returndata = returndata.Replace("Subject:", "")
                            returndata = returndata.Replace(" ", "")
                            strSub = returndata.ToString
                        End If
                    End While

                    If returndata Like "*OK*" Then
                        parValidate = True
                    Else
                        parValidate = False
                    End If

                    myStringBuilderIn.Append("Email Subject is: " & strSub & vbCrLf)
                    TowAdminGlobal.AppendSB(strSub.ToString)

                    'Get Email Body
                    passCom = IMAPCommandID(parCommandID) & "FETCH " & CStr(indxEmail + 1) & " BODY[1]"
                    ' Under IMAP, BODY[1] is the first MIME part, or the whole text of a
                    ' single-part message. As a non-peek fetch it also sets the seen flag.
                    IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
                    nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
                    System.Threading.Thread.Sleep(1000)

                    ' This first line is the "* n FETCH (BODY[1] {size}" response line, so body
                    ' text starts with the next ReadLine inside the encoding branch.
                    returndata = nwreader.ReadLine
                    myStringBuilderIn.Append(returndata & vbCrLf)

                    ' The encoding read earlier decides whether body lines are taken as raw text
                    ' or decoded from Base64 before they are compared.
                    Select Case Encoding
                        ' Branch 8 compares the first body line as raw text. None of its case
                        ' labels assign strDispatch, so it is still empty and the drain below
                        ' always runs, recording any Subject line met in the rest of the reply.
                        Case 8
                            'Get Dispatch Code from Email Body (Encoding 8)
                            returndata = nwreader.ReadLine
                            myStringBuilderIn.Append(returndata & vbCrLf)

                            Select Case returndata
                                Case "76", "10-76", "1076", "RESPONDING", "LOADED", "ENROUTE", "EN ROUTE" 'Loaded
                                Case "97", "10-97", "1097", "LOADING", "PICKUP" 'Loading
                                Case "8", "10-8", "108", "IN SERVICE", "INSERVICE" 'In service
                                Case "23", "10-23", "1023", "OFF LOADING", "ARRIVED", "AT DESTINATION", "DROP", "DROP OFF", "DROP-OFF" 'Off Loading
                                Case "98", "10-98", "1098", "CLEAR", "COMPLETE", "DONE" 'Complete
                                Case Else

                            End Select

                            'Get Dispatch Code from Subject (Encoding 8)
                            If strDispatch = "" Then
                                ' This loop reads to the end of the reply, so the next message's
                                ' fetches begin on a fresh response. A body line containing
                                ' "Subject:" overwrites strSub.
                                While nwreader.Peek > 0
                                    returndata = nwreader.ReadLine
                                    myStringBuilderIn.Append(returndata & vbCrLf)

                                    If returndata Like "*Subject:*" Then
                                        returndata = returndata.Replace("Subject:", "")
                                        returndata = returndata.Replace(" ", "")
                                        strSub = returndata.ToString
                                    End If
                                End While
                            End If

                        ' Branch 64 decodes the first body line from Base64 and reads it as UTF-8.
                        ' This first decode is outside the inner Try, so a malformed line throws
                        ' straight to the outer Catch and ends the loop over messages.
                        Case 64
                            'Get Dispatch Code from Email Body (Encoding 64)
                            Dim valBytes() As Byte
                            valBytes = System.Convert.FromBase64String(nwreader.ReadLine)
                            returndata = System.Text.Encoding.UTF8.GetString(valBytes)
                            myStringBuilderIn.Append(returndata & vbCrLf)

                            Select Case returndata
                                Case "76", "10-76", "1076", "RESPONDING", "LOADED", "ENROUTE", "EN ROUTE" 'Loaded
                                Case "97", "10-97", "1097", "LOADING", "PICKUP" 'Loading
                                Case "8", "10-8", "108", "IN SERVICE", "INSERVICE" 'In service
                                Case "23", "10-23", "1023", "OFF LOADING", "ARRIVED", "AT DESTINATION", "DROP", "DROP OFF", "DROP-OFF" 'Off Loading
                                Case "98", "10-98", "1098", "CLEAR", "COMPLETE", "DONE" 'Complete
                                Case Else

                            End Select

                            'Get Dispatch Code from Subject (Encoding 64)
                            If strDispatch = "" Then
                                ' Each remaining line is decoded separately. Lines that are not
                                ' Base64, such as the closing parenthesis or the tagged completion
                                ' line, also throw and are counted.
                                While nwreader.Peek > 0
                                    Try
                                        valBytes = System.Convert.FromBase64String(nwreader.ReadLine)
                                        returndata = System.Text.Encoding.UTF8.GetString(valBytes)
                                        myStringBuilderIn.Append(returndata & vbCrLf)

                                        If returndata Like "*Subject:*" Then
                                            returndata = returndata.Replace("Subject:", "")
                                            returndata = returndata.Replace(" ", "")
                                            strSub = returndata.ToString
                                        End If
                                    Catch exx As Exception
                                        ' ErrorCount is never reset, so the first three decode
                                        ' failures in the whole session are only logged. The
                                        ' fourth is rethrown to the outer Catch, which stops
                                        ' processing all remaining messages.
                                        ErrorCount += 1
                                        TowAdminGlobal.AppendSB("ErrorCount: " & ErrorCount.ToString & " Base64 Decode Error: " & exx.ToString)
                                        If ErrorCount > 3 Then Throw exx
                                    End Try
                                End While
                            End If

                        ' Branch 0 is for an unrecognised or absent encoding. It reads the first
                        ' body line raw and then drains the reply exactly as branch 8 does.
                        Case 0
                            'Get Dispatch Code from Email Body (Encoding 0)
                            returndata = nwreader.ReadLine
                            myStringBuilderIn.Append(returndata & vbCrLf)

                            Select Case returndata
                                Case "76", "10-76", "1076", "RESPONDING", "LOADED", "ENROUTE", "EN ROUTE" 'Loaded
                                Case "97", "10-97", "1097", "LOADING", "PICKUP" 'Loading
                                Case "8", "10-8", "108", "IN SERVICE", "INSERVICE" 'In service
                                Case "23", "10-23", "1023", "OFF LOADING", "ARRIVED", "AT DESTINATION", "DROP", "DROP OFF", "DROP-OFF" 'Off Loading
                                Case "98", "10-98", "1098", "CLEAR", "COMPLETE", "DONE" 'Complete
                                Case Else

                            End Select

                            'Get Dispatch Code from Subject (Encoding 0)
                            If strDispatch = "" Then
                                While nwreader.Peek > 0
                                    returndata = nwreader.ReadLine
                                    myStringBuilderIn.Append(returndata & vbCrLf)

                                    If returndata Like "*Subject:*" Then
                                        returndata = returndata.Replace("Subject:", "")
                                        returndata = returndata.Replace(" ", "")
                                        strSub = returndata.ToString
                                    End If
                                End While
                            End If

                        ' This branch assigns strDispatch. Both 76-style and 8-style codes map to
                        ' "LOADED", 97 codes map to "LOADING", 23 codes map to "OFFLOADING" and 98
                        ' codes map to "COMPLETE". Matching is exact, whole-line and
                        ' case-sensitive, so "Loaded" or "10-97 " with a trailing space does not
                        ' match.
                        Case Else
                            'Get Dispatch Code from Email Body
                            returndata = nwreader.ReadLine
                            myStringBuilderIn.Append(returndata & vbCrLf)

                            Select Case returndata
                                Case "76", "10-76", "1076", "RESPONDING", "LOADED", "ENROUTE", "EN ROUTE" 'Loaded
                                    strDispatch = "LOADED"
                                Case "97", "10-97", "1097", "LOADING", "PICKUP" 'Loading
                                    strDispatch = "LOADING"
                                Case "8", "10-8", "108", "IN SERVICE", "INSERVICE" 'In service
                                    strDispatch = "LOADED"
                                Case "23", "10-23", "1023", "OFF LOADING", "ARRIVED", "AT DESTINATION", "DROP", "DROP OFF", "DROP-OFF" 'Off Loading
                                    strDispatch = "OFFLOADING"
                                Case "98", "10-98", "1098", "CLEAR", "COMPLETE", "DONE" 'Complete
                                    strDispatch = "COMPLETE"
                                Case Else

                            End Select

                            'Get Dispatch Code from the remaining lines
                            If strDispatch = "" Then
                                ' When the first body line gives no code, every remaining line of
                                ' the reply is checked. The loop does not stop at a match, so the
                                ' last matching line decides strDispatch.
                                While nwreader.Peek > 0
                                    returndata = nwreader.ReadLine
                                    myStringBuilderIn.Append(returndata & vbCrLf)

                                    Select Case returndata
                                        Case "76", "10-76", "1076", "RESPONDING", "LOADED", "ENROUTE", "EN ROUTE" 'Loaded
                                            strDispatch = "LOADED"
                                        Case "97", "10-97", "1097", "LOADING", "PICKUP" 'Loading
                                            strDispatch = "LOADING"
                                        Case "8", "10-8", "108", "IN SERVICE", "INSERVICE" 'In service
                                            strDispatch = "LOADED"
                                        Case "23", "10-23", "1023", "OFF LOADING", "ARRIVED", "AT DESTINATION", "DROP", "DROP OFF", "DROP-OFF" 'Off Loading
                                            strDispatch = "OFFLOADING"
                                        Case "98", "10-98", "1098", "CLEAR", "COMPLETE", "DONE" 'Complete
                                            strDispatch = "COMPLETE"
                                        Case Else

                                    End Select
                                End While
                            End If
                    End Select

                    ' Because returndata holds the last line read (in branch 64, the last line
                    ' that decoded), this OK test looks at that line.
                    If returndata Like "*OK*" Then
                        parValidate = True
                    Else
                        parValidate = False
                    End If

                    SendBuff = Nothing
                    ' strDispatch is empty here whenever no status line matched for this message.
                    myStringBuilderIn.Append("Dispatch Code is: " & strDispatch & vbCrLf)
                    TowAdminGlobal.AppendSB(strDispatch.ToString)

                    ' The index advances only at the end of a full pass, so any exception leaves
                    ' it on the failing message.
                    indxEmail += 1
                End While

            Catch ex As Exception
                ' Any exception inside the loop abandons all remaining messages, and control
                ' continues to LOGOUT.
                MsgBox(ex.Message)
            End Try
        Else
        End If


        ' LOGOUT is not gated by parValidate, so it is sent whenever the connect stage succeeded,
        ' even after a failed login or SELECT.
        TowAdminGlobal.AppendSB(returndata)
        TowAdminGlobal.AppendSB("Logout")

        'LOGOUT
        Try
            ' The LOGOUT command takes the next tag in sequence after every command sent so far.
            passCom = IMAPCommandID(parCommandID) & "LOGOUT"
            IMClearDataBuff = ConvertStringToByteArray(passCom & vbCrLf)
            nwStream.Write(IMClearDataBuff, 0, passCom.Length + 2)
            System.Threading.Thread.Sleep(1000)

            returndata = nwreader.ReadLine
            myStringBuilderIn.Append(returndata & vbCrLf)

            While nwreader.Peek > 0
                returndata = nwreader.ReadLine
                myStringBuilderIn.Append(returndata & vbCrLf)
            End While

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The Finally block closes the reader, which also closes the NetworkStream under it,
            ' and then the TcpClient, whether LOGOUT succeeded or not.
            nwreader.Close()
            tcpClient.Close()
        End Try

        TowAdminGlobal.AppendSB(returndata)
        ' LogGSB is called once, after the session is closed and all progress notes have been
        ' appended.
        TowAdminGlobal.LogGSB()
        ' The full transcript, with every received line plus the summary lines added along the
        ' way, is shown only at the end, so txtDiag stays blank while the session runs.
        txtDiag.Text = myStringBuilderIn.ToString
    End Sub

    ''' <summary>
    ''' The counter is taken ByRef, so the caller's variable is advanced before use. For example,
    ''' 104 becomes 105 and "105 " is returned, with the trailing space separating the tag from the
    ''' command.
    ''' </summary>
    Private Shared Function IMAPCommandID(ByRef parID As Integer) As String
        parID += 1
        Return parID.ToString & " "
    End Function

    ''' <summary>
    ''' ASCIIEncoding turns each character into exactly one byte and replaces anything outside 0–127
    ''' with '?'. This keeps the byte count equal to the string length that the writes rely on.
    ''' </summary>
    Private Shared Function ConvertStringToByteArray(ByVal stringToConvert As String) As Byte()
        Return (New System.Text.ASCIIEncoding).GetBytes(stringToConvert)
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub lnkSupport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkSupport.LinkClicked
        ' The mailto link target is handed to OpenFileForViewing.
        OpenFileForViewing("mailto:support@talvetia.example")
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so this declaration attaches it to no control event.
    ''' </summary>
    Private Sub lnkTalvetiaCom_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        OpenFileForViewing("http://www.talvetia.example")
    End Sub

    Private Sub lnkTowAdminCom_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkTowAdminCom.LinkClicked
        OpenFileForViewing("http://www.towadmin.example")
    End Sub

    ''' <summary>
    ''' After close, the form sets SubFormLoading to True, disposes itself and forces a full garbage
    ''' collection.
    ''' </summary>
    Private Sub AboutTALVETIA_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed

        TowAdminGlobal.SubFormLoading = True

        Me.Dispose()
        GC.Collect()
    End Sub


    ''' <summary>
    ''' The handler leaves e.Cancel untouched, so closing is never blocked here.
    ''' </summary>
    Private Sub AboutTALVETIA_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' If the input box is cancelled, it returns an empty string, which falls to Case Else in
        ' ExecutePictureBox and does nothing.
        ExecutePictureBox(InputBox("Enter a Command"))
    End Sub

    ''' <summary>
    ''' The command text must match a case label exactly, including case. Each print command prompts
    ''' for an invoice number and loads TowAdminGlobal with the print settings and the WHERE/SELECT
    ''' clauses for that invoice. It then shows one PRINT_VIEW dialog again and again with a
    ''' different ReportType/ReportSource pair, and finally restores the globals.
    ''' </summary>
    Private Sub ExecutePictureBox(ByVal parExecutionCommand As String)
        Select Case parExecutionCommand
            Case "PrintAllCA"
                ' An empty invoice number, including one from a cancelled prompt, skips the whole
                ' print run and changes no global state.
                Dim parInvoicenumber As String = InputBox("Invoice #", "")

                If parInvoicenumber <> "" Then
                    ' PRINT_VIEW is constructed without arguments, so these TowAdminGlobal fields,
                    ' together with the report fields set before each ShowDialog, are how the
                    ' dialog learns what to print.
                    TowAdminGlobal.TimerBypass = True
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintCount = 1
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.RCReportNumber = parInvoicenumber

                    Dim sbWhere As New System.Text.StringBuilder
                    ' Doubling single quotes keeps the value inside one SQL string literal. For
                    ' example, A'12 becomes WHERE tbl_IMPOUNDS.INVOICE_NUMBER = 'A''12'.
                    sbWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    sbWhere.Append(parInvoicenumber.Replace("'", "''"))
                    sbWhere.Append("'")
                    TowAdminGlobal.SQLWhereClause = sbWhere.ToString
                    TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(parInvoicenumber)

                    TowAdminGlobal.WorkingBit = True
                    ' XProcessCount works as a nesting counter. Going from 0 to 1 starts XPX with
                    ' SplashProgress reset to 1 of 100, while a run that finds another job already
                    ' counted (for example 1 to 2) creates XPX but does not start it.
                    TowAdminGlobal.XProcessCount += 1
                    Dim XPX As ClassXProcessing
                    XPX = New ClassXProcessing(10)
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        XPX.Start()
                    End If

                    ' A modal form closed after ShowDialog is hidden rather than disposed, so the
                    ' single PRINT_VIEW1 can be shown again for each report. Each call blocks
                    ' until the user closes it, so the 50 reports appear one at a time in the
                    ' listed order, and Using disposes the form after the last one.
                    Using PRINT_VIEW1 As New PRINT_VIEW
                        ' ReportSource is always the ReportType name plus ".rpt", so the two
                        ' fields must be changed together when adding or renaming a report.
                        TowAdminGlobal.ReportType = "CR_CA_INF1126"
                        TowAdminGlobal.ReportSource = "CR_CA_INF1126.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_INF70"
                        TowAdminGlobal.ReportSource = "CR_CA_INF70.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG138"
                        TowAdminGlobal.ReportSource = "CR_CA_REG138.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG138_INFO"
                        TowAdminGlobal.ReportSource = "CR_CA_REG138_INFO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG138_INFO_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG138_INFO_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG138_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG138_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168_LSP"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168_LSP.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168_LSP_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168_LSP_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168_LSP_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168_LSP_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A_LSP"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A_LSP.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A_LSP_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A_LSP_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG168A_LSP_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG168A_LSP_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256_LSP"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256_LSP.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256_LSP_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256_LSP_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG256_LSP_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG256_LSP_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG262"
                        TowAdminGlobal.ReportSource = "CR_CA_REG262.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG262_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG262_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG262_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG262_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG280"
                        TowAdminGlobal.ReportSource = "CR_CA_REG280.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG280_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG280_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG280_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG280_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG656"
                        TowAdminGlobal.ReportSource = "CR_CA_REG656.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG656_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG656_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG656_LB2"
                        TowAdminGlobal.ReportSource = "CR_CA_REG656_LB2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG659"
                        TowAdminGlobal.ReportSource = "CR_CA_REG659.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG659_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG659_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG659_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG659_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG668"
                        TowAdminGlobal.ReportSource = "CR_CA_REG668.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG668_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG668_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG668_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG668_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684_LSP"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684_LSP.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684_LSP_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684_LSP_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG684_LSP_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG684_LSP_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG686"
                        TowAdminGlobal.ReportSource = "CR_CA_REG686.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG686_LB"
                        TowAdminGlobal.ReportSource = "CR_CA_REG686_LB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REG686_LIEN"
                        TowAdminGlobal.ReportSource = "CR_CA_REG686_LIEN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_REMOVAL_NOTICE"
                        TowAdminGlobal.ReportSource = "CR_CA_REMOVAL_NOTICE.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_CA_SWBPTOR"
                        TowAdminGlobal.ReportSource = "CR_CA_SWBPTOR.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                    End Using

                    ' These globals are reset only after every dialog has closed, because each
                    ' ShowDialog above still reads them.
                    TowAdminGlobal.TimerBypass = False
                    TowAdminGlobal.RCReportNumber = ""
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    sbWhere.Remove(0, sbWhere.Length)
                    sbWhere = Nothing

                    ' The counter is decremented only at the end of this case. WorkingBit is
                    ' cleared, and collection forced, only when the count falls to 0, so an outer
                    ' job that is still counted keeps WorkingBit set.
                    TowAdminGlobal.XProcessCount -= 1 'PrintAllCA
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        XPX = Nothing
                        GC.Collect()
                    End If

                End If

            ' This command runs the same sequence as PrintAllCA, with the same global settings and
            ' WHERE clause, but prints 6 reports.
            Case "PrintAllIN"
                Dim parInvoicenumber As String = InputBox("Invoice #", "")

                If parInvoicenumber <> "" Then
                    TowAdminGlobal.TimerBypass = True
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintCount = 1
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.RCReportNumber = parInvoicenumber

                    Dim sbWhere As New System.Text.StringBuilder
                    sbWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    ' The quote doubling here is the same as in PrintAllCA, so an invoice number
                    ' containing an apostrophe still yields a single literal.
                    sbWhere.Append(parInvoicenumber.Replace("'", "''"))
                    sbWhere.Append("'")
                    TowAdminGlobal.SQLWhereClause = sbWhere.ToString
                    TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(parInvoicenumber)

                    TowAdminGlobal.WorkingBit = True
                    TowAdminGlobal.XProcessCount += 1
                    Dim XPX As ClassXProcessing
                    XPX = New ClassXProcessing(10)
                    ' The progress worker starts only when this job is the only one counted,
                    ' following the same rule as in PrintAllCA.
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        XPX.Start()
                    End If

                    ' One PRINT_VIEW instance shows each of the 6 reports modally, one after
                    ' another.
                    Using PRINT_VIEW1 As New PRINT_VIEW
                        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_BLANK"
                        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_BLANK.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_LO"
                        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_LO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_IN_AUCTION_NOTICE_RO"
                        TowAdminGlobal.ReportSource = "CR_IN_AUCTION_NOTICE_RO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_BLANK"
                        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_BLANK.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_LO"
                        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_LO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_IN_IMPOUND_NOTICE_RO"
                        TowAdminGlobal.ReportSource = "CR_IN_IMPOUND_NOTICE_RO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                    End Using

                    TowAdminGlobal.TimerBypass = False
                    TowAdminGlobal.RCReportNumber = ""
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    sbWhere.Remove(0, sbWhere.Length)
                    sbWhere = Nothing

                    ' The decrement is paired with the increment at the start of this case, so the
                    ' counter returns to its value from before the command.
                    TowAdminGlobal.XProcessCount -= 1 'PrintAllIN
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        XPX = Nothing
                        GC.Collect()
                    End If

                End If

            Case "PrintAllOR"
                ' PrintAllOR returns at once, with no prompt and no change to global state.
                Exit Sub

            Case "PrintAllWA"
                ' This command runs the same sequence again, this time printing 7 reports.
                Dim parInvoicenumber As String = InputBox("Invoice #", "")

                If parInvoicenumber <> "" Then
                    TowAdminGlobal.TimerBypass = True
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintCount = 1
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.RCReportNumber = parInvoicenumber

                    Dim sbWhere As New System.Text.StringBuilder
                    sbWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    sbWhere.Append(parInvoicenumber.Replace("'", "''"))
                    sbWhere.Append("'")
                    TowAdminGlobal.SQLWhereClause = sbWhere.ToString
                    TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(parInvoicenumber)

                    TowAdminGlobal.WorkingBit = True
                    TowAdminGlobal.XProcessCount += 1
                    Dim XPX As ClassXProcessing
                    XPX = New ClassXProcessing(10)
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        XPX.Start()
                    End If

                    ' Each ShowDialog blocks, so the 7 reports are shown strictly in this order.
                    Using PRINT_VIEW1 As New PRINT_VIEW
                        TowAdminGlobal.ReportType = "CR_WA_NOVI"
                        TowAdminGlobal.ReportSource = "CR_WA_NOVI.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_NOCAS"
                        TowAdminGlobal.ReportSource = "CR_WA_NOCAS.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_NOROR"
                        TowAdminGlobal.ReportSource = "CR_WA_NOROR.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_IVHR"
                        TowAdminGlobal.ReportSource = "CR_WA_IVHR.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_UVIR"
                        TowAdminGlobal.ReportSource = "CR_WA_UVIR.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_UVIR_WOA"
                        TowAdminGlobal.ReportSource = "CR_WA_UVIR_WOA.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_WA_ROSF"
                        TowAdminGlobal.ReportSource = "CR_WA_ROSF.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                    End Using

                    TowAdminGlobal.TimerBypass = False
                    TowAdminGlobal.RCReportNumber = ""
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    sbWhere.Remove(0, sbWhere.Length)
                    sbWhere = Nothing

                    ' The counter is returned here, and WorkingBit is cleared only if no other job
                    ' remains counted.
                    TowAdminGlobal.XProcessCount -= 1 'PrintAllWA
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        XPX = Nothing
                        GC.Collect()
                    End If

                End If

            ' This command runs the same sequence for 20 invoice and statement reports.
            Case "PrintAllImpoundInvoices"
                Dim parInvoicenumber As String = InputBox("Invoice #", "")

                If parInvoicenumber <> "" Then
                    TowAdminGlobal.TimerBypass = True
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintCount = 1
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.RCReportNumber = parInvoicenumber

                    Dim sbWhere As New System.Text.StringBuilder
                    sbWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    sbWhere.Append(parInvoicenumber.Replace("'", "''"))
                    sbWhere.Append("'")
                    TowAdminGlobal.SQLWhereClause = sbWhere.ToString
                    TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(parInvoicenumber)

                    TowAdminGlobal.WorkingBit = True
                    TowAdminGlobal.XProcessCount += 1
                    Dim XPX As ClassXProcessing
                    XPX = New ClassXProcessing(10)
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        XPX.Start()
                    End If

                    ' The _SB and numbered (2) variants each follow their base report in the list,
                    ' and every one is shown in turn.
                    Using PRINT_VIEW1 As New PRINT_VIEW

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_AN"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_AN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_AN_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_AN_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_AN2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_AN2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_BILLING"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_BILLING.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_BILLING_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_BILLING_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_BILLING2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_BILLING2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_LO"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_LO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_LO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_LO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_LO2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_LO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RN"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RN_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RN_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RN2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RN2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RO"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_RO2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_RO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_SO"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_SO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_SO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_SO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_IMPOUND_SO2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_IMPOUND_SO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_BILLING_STATEMENT_IMPOUND2"
                        TowAdminGlobal.ReportSource = "CR_XI_BILLING_STATEMENT_IMPOUND2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                    End Using

                    TowAdminGlobal.TimerBypass = False
                    TowAdminGlobal.RCReportNumber = ""
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    sbWhere.Remove(0, sbWhere.Length)
                    sbWhere = Nothing

                    ' The counter bookkeeping here matches the other print commands.
                    TowAdminGlobal.XProcessCount -= 1 'PrintAllImpoundInvoices
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        XPX = Nothing
                        GC.Collect()
                    End If

                End If

            ' This command runs the same sequence for 37 receipt reports.
            Case "PrintAllImpoundReceipts"
                Dim parInvoicenumber As String = InputBox("Invoice #", "")

                If parInvoicenumber <> "" Then
                    TowAdminGlobal.TimerBypass = True
                    TowAdminGlobal.PrintPrev = False
                    TowAdminGlobal.PrintCount = 1
                    TowAdminGlobal.PrintDS = "IMPDS"
                    TowAdminGlobal.RCReportNumber = parInvoicenumber

                    Dim sbWhere As New System.Text.StringBuilder
                    sbWhere.Insert(0, " WHERE tbl_IMPOUNDS.INVOICE_NUMBER = '")
                    sbWhere.Append(parInvoicenumber.Replace("'", "''"))
                    sbWhere.Append("'")
                    TowAdminGlobal.SQLWhereClause = sbWhere.ToString
                    TowAdminGlobal.SQLSelectClause = TowAdminGlobal.IMPPrintInvoiceNumber(parInvoicenumber)

                    TowAdminGlobal.WorkingBit = True
                    TowAdminGlobal.XProcessCount += 1
                    Dim XPX As ClassXProcessing
                    XPX = New ClassXProcessing(10)
                    If TowAdminGlobal.XProcessCount <= 1 Then
                        TowAdminGlobal.XProcessCount = 1
                        TowAdminGlobal.SplashProgressMax = 100
                        TowAdminGlobal.SplashProgress = 1
                        XPX.Start()
                    End If

                    ' The first report is the auction-sale receipt. After it, each receipt group
                    ' runs base, _SB, 2, 2_SB, 3 and 3_SB, except the SO2_SB and other _SB
                    ' variants, which follow the order written here.
                    Using PRINT_VIEW1 As New PRINT_VIEW

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_AUCTION_SALE"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_AUCTION_SALE.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_AN3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_AN3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_BILLING3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_BILLING3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_LO3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_LO3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RN3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RN3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_RO3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_RO3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO2"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO2.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO2_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO2_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO3"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO3.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                        TowAdminGlobal.ReportType = "CR_XI_RECEIPT_IMPOUND_SO3_SB"
                        TowAdminGlobal.ReportSource = "CR_XI_RECEIPT_IMPOUND_SO3_SB.rpt"
                        PRINT_VIEW1.ShowDialog(Me)

                    End Using

                    TowAdminGlobal.TimerBypass = False
                    TowAdminGlobal.RCReportNumber = ""
                    TowAdminGlobal.KeepDBConnectionOpen = False
                    sbWhere.Remove(0, sbWhere.Length)
                    sbWhere = Nothing

                    ' The counter bookkeeping here matches the other print commands.
                    TowAdminGlobal.XProcessCount -= 1 'PrintAllImpoundReceipts
                    If TowAdminGlobal.XProcessCount <= 0 Then
                        TowAdminGlobal.XProcessCount = 0
                        TowAdminGlobal.WorkingBit = False
                        XPX = Nothing
                        GC.Collect()
                    End If

                End If

            ' Any other text, including an empty string from a cancelled prompt, does nothing.
            Case Else

        End Select
    End Sub

End Class
