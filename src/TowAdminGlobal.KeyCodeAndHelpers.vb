Imports Microsoft.Win32
Imports System.IO

Partial Module TowAdminGlobal


#Region "Variables"

#End Region

#Region "TA Key Code Calc"

#Region "Key Code and Number Check"
    ''' <summary>
    ''' Runs up to three checks, in order, over the five expiration codes and the company code. Each
    ''' code is first reduced by StringToValue to the sum of its character codes. A check runs only
    ''' while every earlier one passed, so FailureStr names the first check that failed. SendAlert
    ''' only decides whether a message box reports the outcome; the Boolean is returned either way.
    ''' </summary>
    Friend Function CodeValidation(ExpCode1 As String,
                                       ExpCode2 As String,
                                       ExpCode3 As String,
                                       ExpCode4 As String,
                                       ExpCode5 As String,
                                       CoCode As String,
                                       SendAlert As Boolean) As Boolean
        Dim CodeBool As Boolean = True
        Dim FailureStr As String = ""

        Dim ExpMonth, ExpDay, ExpYear,
            ExpCount1, ExpCount2 As Integer
        ExpMonth = StringToValue(ExpCode1)
        ExpDay = StringToValue(ExpCode2)
        ExpYear = StringToValue(ExpCode3)
        ExpCount1 = StringToValue(ExpCode4)
        ' StringToValue returns a Double, which is stored into Integer variables here. For
        ' example, ExpCode1 "12" gives 49 + 50 = 99 for ExpMonth.
        ExpCount2 = StringToValue(ExpCode5)

        'Check 1
        If Not (StringToValue(CoCode) Mod (ExpMonth Mod 127)) = (StringToValue(CoCode) Mod (ExpCount1 Mod 127)) Then
            ' Check 1 fails when the company value leaves different remainders modulo ExpMonth Mod
            ' 127 and modulo ExpCount1 Mod 127. Example: company value 300, ExpMonth 99, ExpCount1
            ' 226. Since 226 Mod 127 = 99, both sides are 300 Mod 99 = 3, and the check passes.
            CodeBool = False
            FailureStr = "Failure Code 1: Invalid Code Used"
        End If

        'Check 2
        If CodeBool Then
            ' Check 2 ties the month value to the sum of the day, year and second count values
            ' modulo 127. For example, 99 against 50 + 60 + 116 = 226 passes, because 226 Mod 127
            ' = 99.
            If Not ExpMonth Mod 127 = (ExpDay + ExpYear + ExpCount2) Mod 127 Then
                CodeBool = False
                FailureStr = "Failure Code 2: Invalid Code Used"
            End If
        End If

        'Check 3
        If CodeBool Then
            ' Check 3 derives the due date with alerts and auto-renew both off, and fails when
            ' that date lies more than 18 months after now. The call still sets the shared
            ' NotExpired flag as a side effect.
            If CalculateExpirationDate(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, CoCode, False, False) > (DateAdd(DateInterval.Month, 18, Now)) Then
                CodeBool = False
                FailureStr = "Failure Code 3: Invalid Expiration Date"
            End If
        End If

        'End
        If SendAlert Then
            If CodeBool Then
                MsgBox("The code has been validated!", MsgBoxStyle.OkOnly, "Tow Administrator Database Key Validation")
            Else
                MsgBox("The code did not pass validation! " & FailureStr, MsgBoxStyle.OkOnly, "Tow Administrator Database Key Validation")
            End If
        End If

        Return CodeBool
    End Function

#End Region

#Region "Expiration Date"
    ''' <summary>
    ''' Derives the due date from the company code and three of the expiration codes, and asks for
    ''' renewal when AutoRenew is set and fewer than 45 days remain. It then sets the shared
    ''' NotExpired flag and, with SendAlert, warns by message box. The codes are ByRef so the
    ''' renewal request can receive them; the date parts are recomputed from them afterwards.
    ''' </summary>
    Friend Function CalculateExpirationDate(ByRef ExpCode1 As String,
                                               ByRef ExpCode2 As String,
                                               ByRef ExpCode3 As String,
                                               ByRef ExpCode4 As String,
                                               ByRef ExpCode5 As String,
                                               CoCode As String,
                                               SendAlert As Boolean,
                                               AutoRenew As Boolean) As Date
        Dim DueMonth, DueDay, DueYear As Integer
        Dim DateCountDown As Long
        ' Each part is the company value Mod a code value Mod 13, 101 or 33. This gives a month of
        ' 0 to 12 and a day of 0 to 32. DateSerial rolls a zero or overflowing month or day into
        ' the neighbouring month or year instead of rejecting it.
        DueMonth = StringToValue(CoCode) Mod StringToValue(ExpCode2) Mod 13
        DueYear = StringToValue(CoCode) Mod StringToValue(ExpCode3) Mod 101
        DueDay = StringToValue(CoCode) Mod StringToValue(ExpCode5) Mod 33

        ' DateDiff with DateInterval.Day counts day boundaries between now and midnight of the due
        ' date. A due date of tomorrow gives 1; today or a past date gives zero or less.
        DateCountDown = DateDiff(DateInterval.Day, Now, DateSerial(DueYear, DueMonth, DueDay))

        'Auto-Renew Expired Key
        If AutoRenew And DateCountDown < 45 Then
            ' AppendSB only buffers the line; it reaches EventLog.txt at the next LogGSB.
            AppendSB("Checking for new expiration code...")

            'https://azure.microsoft.com/en-us/documentation/articles/storage-dotnet-how-to-use-table-storage/
            Dim AzRequest As New TowAdminGlobal_NoObfuscate.AzureServices
            AzRequest.GetCurrentXCode(ExpCode1, ExpCode2, ExpCode3, ExpCode4, ExpCode5, CoCode, DateSerial(DueYear, DueMonth, DueDay))
            ' Recomputed with the same formulas because the ByRef codes handed to the request may
            ' have changed; if they did not, the result equals the first computation.
            DueMonth = StringToValue(CoCode) Mod StringToValue(ExpCode2) Mod 13
            DueYear = StringToValue(CoCode) Mod StringToValue(ExpCode3) Mod 101
            DueDay = StringToValue(CoCode) Mod StringToValue(ExpCode5) Mod 33

            DateCountDown = DateDiff(DateInterval.Day, Now, DateSerial(DueYear, DueMonth, DueDay))
        End If

        ' More than 30 days left passes silently, 1 to 30 days passes with a countdown warning,
        ' and zero or fewer days sets NotExpired to False.
        If DateCountDown > 30 Then
            NotExpired = True
        ElseIf DateCountDown <= 30 And DateCountDown > 0 Then
            If SendAlert Then
                ' SplashPause is held True only while the message box is open and is reset as soon
                ' as it closes.
                SplashPause = True
                MsgBox("The Tow Administrator will expire in " & CStr(DateCountDown) & " days. Please contact Talvetia to renew your lease or print and send in a renewal form from the Print Menu.",
                       MsgBoxStyle.OkOnly, "TALVETIA Tow Administrator Expiration Warning")
                SplashPause = False
            End If
            ' A warning does not block use: NotExpired stays True until the countdown reaches
            ' zero.
            NotExpired = True
        ElseIf DateCountDown <= 0 Then
            If SendAlert Then
                SplashPause = True
                ' An empty company name gets a configuration message instead of the expiry
                ' message; NotExpired is False either way.
                If TowAdminCo.CompanyName1 = "" Then
                    MsgBox("The Tow Administrator configuration is not set, please be sure to import your pre-existing configuration from the previous version in Step 1 of the Configuration Wizard.",
                           MsgBoxStyle.OkOnly, "Tow Administrator Configuration Not Set")
                Else
                    MsgBox("The Tow Administrator has expired. Please contact Talvetia to renew your lease.",
                           MsgBoxStyle.OkOnly, "TALVETIA Tow Administrator Expiration Past Due")
                End If
                SplashPause = False
            End If
            NotExpired = False
        Else
            SplashPause = True
            MsgBox("The Tow Administrator is unable to determine the expiration date. Please contact Talvetia to obtain a new product key.",
                       MsgBoxStyle.OkOnly, "TALVETIA Tow Administrator Product Key Error")
            SplashPause = False
            NotExpired = False
        End If

        ' The due date is returned in every branch, including an expired one, so callers such as
        ' CodeValidation compare it themselves.
        Return DateSerial(DueYear, DueMonth, DueDay)
    End Function

    ''' <summary>
    ''' Uses the same formula as the day part of the due date. The result is therefore in 0 to 32
    ''' and equals DueDay for the same codes.
    ''' </summary>
    Friend Function CalculateCoCount(ExpCode5 As String,
                                     CoCode As String) As Integer
        Return StringToValue(CoCode) Mod StringToValue(ExpCode5) Mod 33
    End Function
#End Region

#End Region

#Region "String Conversion - String to Value"
    ''' <summary>
    ''' Sums the UTF-16 code unit values of every character. Order does not matter, so "12" and "21"
    ''' both give 99, and an empty string gives 0. The running total is an Integer, widened to
    ''' Double on return.
    ''' </summary>
    Friend Function StringToValue(Code As String) As Double
        Dim SB As New System.Text.StringBuilder
        Dim ByteVal, CodeVal, Counter As Integer

        SB.Insert(0, Code)

        Counter = 0
        Do While Counter < SB.Length
            ByteVal = AscW(SB(Counter))
            CodeVal = CodeVal + ByteVal

            Counter += 1
        Loop

        Return CodeVal
    End Function
#End Region

#Region "Verify Numbers Only"
    ''' <summary>
    ''' Returns True only when every character is 0 to 9 (character codes 48 to 57); the loop does
    ''' not stop at the first failure. An empty string has no characters to reject and gives True.
    ''' </summary>
    Friend Function VerifyNumber(Code As String) As Boolean
        Dim SB As New System.Text.StringBuilder
        Dim Counter, ByteVal As Integer
        Dim NumberVerified As Boolean = True

        Counter = 0
        SB.Insert(0, Code)

        Do While Counter < SB.Length
            ByteVal = AscW(SB(Counter))

            If ByteVal < 48 Then
                NumberVerified = False
            ElseIf ByteVal > 57 Then
                NumberVerified = False
            End If

            Counter += 1
        Loop

        Return NumberVerified
    End Function
#End Region

#Region "Character Count"
    ''' <summary>
    ''' True when the length is at most CountLimit. A length of 10 against a limit of 10 passes; 11
    ''' fails.
    ''' </summary>
    Friend Function CharacterCount(Code As String, CountLimit As Integer) As Boolean
        Dim SB As New System.Text.StringBuilder
        Dim CountVal As Boolean = True

        SB.Insert(0, Code)

        If SB.Length > CountLimit Then
            CountVal = False
        End If

        Return CountVal
    End Function
#End Region

#Region "DB Corruption Error Detector"
    ''' <summary>
    ''' Treats a message as a lock or disk/network error when it contains any of four phrases. Like
    ''' with a leading and trailing * matches the phrase anywhere in the message.
    ''' </summary>
    Friend Function DBException(ByVal parOopsMessage As String) As Boolean
        Dim locdbException As Boolean = False

        If parOopsMessage Like "*already opened exclusively by another user*" Then
            locdbException = True
        ElseIf parOopsMessage Like "*Could not lock file*" Then
            locdbException = True
        ElseIf parOopsMessage Like "*file already in use*" Then
            locdbException = True
        ElseIf parOopsMessage Like "*Disk or network error*" Then
            locdbException = True
        End If

        Return locdbException
    End Function
#End Region

#Region "Get System Info - Proc Speed/Memory"
    ''' <summary>
    ''' Reads the "~MHz" value of the first processor entry under HKEY_LOCAL_MACHINE. A missing key,
    ''' a non-numeric value or any exception all give 0, and an exception is also written to the
    ''' event log.
    ''' </summary>
    Friend Function CheckReg_ProcSpeed() As Integer
        Dim RegKey As RegistryKey = Nothing
        Dim RegKeyValue As String
        Dim ProcVal As Int32

        Try
            RegKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DESCRIPTION\System\CentralProcessor\0")
            If IsNothing(RegKey) Then
                ProcVal = 0
            Else
                ' The registry value is converted to String for the IsNumeric test and then back
                ' to Int32.
                RegKeyValue = RegKey.GetValue("~MHz")
                If IsNumeric(RegKeyValue) Then
                    ProcVal = RegKeyValue
                Else
                    ProcVal = 0
                End If
            End If
        Catch ex As Exception
            ProcVal = 0
            AppendSB("TowAdminGlobal: CheckReg_ProcSpeed")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' LogGSB flushes at once, so the error reaches the file even if nothing else is logged
            ' later.
            LogGSB()
        Finally
            If IsNothing(RegKey) Then
                ProcVal = 0
            Else
                ' The Finally block closes the key whenever it was opened, also after an
                ' exception.
                RegKey.Close()
            End If
        End Try

        Return ProcVal
    End Function

    ''' <summary>
    ''' Queries WMI through late binding for Win32_ComputerSystem and converts TotalPhysicalMemory
    ''' from bytes by dividing by 1024 and then by 1000. Example: 8,589,934,592 / 1024 = 8,388,608,
    ''' then / 1000 = 8388.608, stored as 8389. A non-numeric value gives 0; an exception gives -1
    ''' and is logged.
    ''' </summary>
    Friend Function CheckWMI_PhysMemory() As Integer
        Dim objWMIService As Object
        Dim objItems As Object
        Dim objItem As Object
        Dim objTotalPhysicalMemory As String
        Dim PhysMem As Int32

        Try
            objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\.\root\cimv2")
            objItems = objWMIService.ExecQuery("Select * from Win32_ComputerSystem")
            ' Each returned item overwrites PhysMem, so with several items the last one decides.
            For Each objItem In objItems
                objTotalPhysicalMemory = objItem.TotalPhysicalMemory
                If IsNumeric(objTotalPhysicalMemory) Then
                    PhysMem = CDbl(objTotalPhysicalMemory) / 1024 / 1000
                Else
                    PhysMem = 0
                End If
            Next
        Catch ex As Exception
            PhysMem = -1
            AppendSB("TowAdminGlobal: CheckWMI_PhysMemory")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
        Finally

        End Try

        Return PhysMem
    End Function
#End Region

#Region "RemovePeriod/Comma/Apostrophe/Quotes"
    ''' <summary>
    ''' Each Remove helper deletes every occurrence of one character and returns the new string. The
    ''' argument is ByVal, so the caller's variable is untouched.
    ''' </summary>
    Friend Function RemovePeriod(ByVal MyString As String) As String
        MyString = MyString.Replace(".", "")
        Return MyString
    End Function

    Friend Function RemoveComma(ByVal MyString As String) As String
        MyString = MyString.Replace(",", "")
        Return MyString
    End Function

    Friend Function RemoveApostrophe(ByVal MyString As String) As String
        MyString = MyString.Replace("'", "")
        Return MyString
    End Function

    Friend Function RemoveQuotes(ByVal MyString As String) As String
        MyString = MyString.Replace("""", "")
        Return MyString
    End Function
#End Region

#Region "CheckString"
    ''' <summary>
    ''' Deletes every ASCII punctuation character except period, hyphen and underscore, and also DEL
    ''' (Chr(127)); letters, digits and spaces are kept. Example: "A&amp;B (Tow), Inc." becomes "AB
    ''' Tow Inc.". Each step only removes characters, so the order of the Replace calls does not
    ''' change the result.
    ''' </summary>
    Friend Function CheckString(ByVal MyString As String) As String
        MyString = MyString.Replace("!", "")
        MyString = MyString.Replace("""", "")
        MyString = MyString.Replace("#", "")
        MyString = MyString.Replace("$", "")
        MyString = MyString.Replace("%", "")
        MyString = MyString.Replace("&", "")
        MyString = MyString.Replace("'", "")
        MyString = MyString.Replace("(", "")
        MyString = MyString.Replace(")", "")
        MyString = MyString.Replace("*", "")
        MyString = MyString.Replace("+", "")
        MyString = MyString.Replace(",", "")
        MyString = MyString.Replace("/", "")
        MyString = MyString.Replace(":", "")
        MyString = MyString.Replace(";", "")
        MyString = MyString.Replace("<", "")
        MyString = MyString.Replace("=", "")
        MyString = MyString.Replace(">", "")
        MyString = MyString.Replace("?", "")
        MyString = MyString.Replace("@", "")
        MyString = MyString.Replace("[", "")
        MyString = MyString.Replace("\", "")
        MyString = MyString.Replace("]", "")
        MyString = MyString.Replace("^", "")
        MyString = MyString.Replace("`", "")
        MyString = MyString.Replace("{", "")
        MyString = MyString.Replace("|", "")
        MyString = MyString.Replace("}", "")
        MyString = MyString.Replace("~", "")
        MyString = MyString.Replace(Chr(127), "")

        Return MyString
    End Function
#End Region

#Region "SQLStringPrep"
    ''' <summary>
    ''' Turns each apostrophe into "' &amp; Chr(39) &amp; '", so text placed inside a single-quoted
    ''' literal becomes a concatenation. For example, O'Neil becomes O' &amp; Chr(39) &amp; 'Neil.
    ''' </summary>
    Friend Function SQLStringPrepChr(ByVal MyString As String) As String
        MyString = MyString.Replace("'", "' & Chr(39) & '")

        Return MyString
    End Function

    ''' <summary>
    ''' Doubles each apostrophe, the SQL escape inside single-quoted literals, so O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Friend Function SQLStringPrepSQL(ByVal MyString As String) As String
        MyString = MyString.Replace("'", "''")

        Return MyString
    End Function
#End Region

#Region "CheckURL"
    ''' <summary>
    ''' Copies the last 19 characters of the string into SB in order. A string shorter than 19
    ''' characters makes the first index negative, which throws.
    ''' </summary>
    Friend Function CheckURL(ByVal Mystring As String) As Boolean
        Dim SB As New System.Text.StringBuilder

        SB.Remove(0, SB.Length)
        SB.Insert(0, Mystring(Mystring.Length - 19))
        SB.Append(Mystring(Mystring.Length - 18))
        SB.Append(Mystring(Mystring.Length - 17))
        SB.Append(Mystring(Mystring.Length - 16))
        SB.Append(Mystring(Mystring.Length - 15))
        SB.Append(Mystring(Mystring.Length - 14))
        SB.Append(Mystring(Mystring.Length - 13))
        SB.Append(Mystring(Mystring.Length - 12))
        SB.Append(Mystring(Mystring.Length - 11))
        SB.Append(Mystring(Mystring.Length - 10))
        SB.Append(Mystring(Mystring.Length - 9))
        SB.Append(Mystring(Mystring.Length - 8))
        SB.Append(Mystring(Mystring.Length - 7))
        SB.Append(Mystring(Mystring.Length - 6))
        SB.Append(Mystring(Mystring.Length - 5))
        SB.Append(Mystring(Mystring.Length - 4))
        SB.Append(Mystring(Mystring.Length - 3))
        SB.Append(Mystring(Mystring.Length - 2))
        SB.Append(Mystring(Mystring.Length - 1))

    End Function
#End Region

#Region "Char Character Type"
    ''' <summary>
    ''' Tests by character code: 65 to 90 is A to Z only, so lower-case and accented letters give
    ''' False.
    ''' </summary>
    Friend Function CharIsCapital(ByVal parChar As Char) As Boolean
        If Asc(parChar) >= 65 And Asc(parChar) <= 90 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Character codes 48 to 57 are the digits 0 to 9.
    ''' </summary>
    Friend Function CharIsNumber(ByVal parChar As Char) As Boolean
        If Asc(parChar) >= 48 And Asc(parChar) <= 57 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True for ! # $ % + - = ? @ and _ (codes 33, 35 to 37, 43, 45, 61, 63, 64 and 95). Other
    ''' punctuation, including the double quote, ampersand and period, gives False.
    ''' </summary>
    Friend Function CharIsSpecial(ByVal parChar As Char) As Boolean
        If Asc(parChar) = 33 Then
            Return True
        ElseIf Asc(parChar) >= 35 And Asc(parChar) <= 37 Then
            Return True
        ElseIf Asc(parChar) = 43 Then
            Return True
        ElseIf Asc(parChar) = 45 Then
            Return True
        ElseIf Asc(parChar) = 61 Then
            Return True
        ElseIf Asc(parChar) = 63 Then
            Return True
        ElseIf Asc(parChar) = 64 Then
            Return True
        ElseIf Asc(parChar) = 95 Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "Get Directory and File Name Procedures"
    'Use GetFileName then GetDir
#Region "Get Directory without file name"
    ''' <summary>
    ''' Keeps everything up to and including the last backslash; "C:\TA\Data\db.mdb" gives
    ''' "C:\TA\Data\". Only backslashes count as separators here. With no backslash at all, the
    ''' Integer -1 is converted to the string "-1".
    ''' </summary>
    Friend Function GetDir(ByVal Location As String) As String
        Dim SubLoc As Integer
        Dim ReturnLoc As New System.Text.StringBuilder

        SubLoc = Location.IndexOf("\"c)
        If SubLoc >= 0 Then
            ReturnLoc.Insert(0, Location.Substring(0, SubLoc + 1))
            Location = Location.Remove(0, SubLoc + 1)
        Else
            Return -1
        End If

        SubLoc = Location.IndexOf("\"c)
        ' Each pass moves the next segment, with its backslash, from Location into ReturnLoc. The
        ' text after the last backslash, the file name, is dropped.
        Do Until SubLoc < 0
            ReturnLoc.Append(Location.Substring(0, SubLoc + 1))
            Location = Location.Remove(0, SubLoc + 1)
            SubLoc = Location.IndexOf("\"c)
        Loop
        Return ReturnLoc.ToString
    End Function
#End Region

#Region "Get Directory removes file name"
    ''' <summary>
    ''' Strips everything through the last backslash or forward slash, so "C:\TA/inv.pdf" gives
    ''' "inv.pdf". A string with no separator comes back unchanged.
    ''' </summary>
    Friend Function GetFileName(ByVal Location As String) As String
        Dim SubLoc As Integer

        SubLoc = Location.IndexOfAny("\/".ToCharArray)
        Do Until SubLoc < 0
            Location = Location.Remove(0, SubLoc + 1)
            SubLoc = Location.IndexOfAny("\/".ToCharArray)
        Loop
        Return Location.ToString
    End Function
#End Region
#End Region

#Region "Check Invoice Directory"
    ''' <summary>
    ''' Makes sure the folder for one item exists under the record type's folder.
    ''' Directory.CreateDirectory also creates any missing parent folders; TAFiles is called with
    ''' MakeDir False, so it creates nothing itself.
    ''' </summary>
    Friend Sub CheckInvoiceDir(ByVal RecordType As String, ByVal ItemNumber As String)
        If Directory.Exists(TAFiles(True, RecordType, "", False) & ItemNumber) Then
        Else
            Directory.CreateDirectory(TAFiles(True, RecordType, "", False) & ItemNumber)
        End If
    End Sub

    ''' <summary>
    ''' Same as the two-argument version, with the date subfolder placed between the record type and
    ''' the item, as built by the five-argument TAFiles.
    ''' </summary>
    Friend Sub CheckInvoiceDir(ByVal RecordType As String, ByVal ItemNumber As String, ByVal DateSubFolder As String)
        If Directory.Exists(TAFiles(True, RecordType, "", False, DateSubFolder) & ItemNumber) Then
        Else
            Directory.CreateDirectory(TAFiles(True, RecordType, "", False, DateSubFolder) & ItemNumber)
        End If
    End Sub
#End Region

#Region "Set Directory Locations"
    ''' <summary>
    ''' Builds a folder path ending in a backslash. With FullLoc, the root is DBLocation when
    ''' LinkedFileLoc equals it and LinkedFileLoc otherwise. A non-empty TowType gives
    ''' root\TAFiles\TowType\ ("C:\TA" and "TOW" give "C:\TA\TAFiles\TOW\"); an empty TowType gives
    ''' the root plus RelativeLoc. Without FullLoc, only "\TAFiles\TowType\" is returned, and
    ''' RelativeLoc and MakeDir are ignored.
    ''' </summary>
    Friend Function TAFiles(ByVal FullLoc As Boolean, ByVal TowType As String, ByVal RelativeLoc As String, ByVal MakeDir As Boolean) As String
        Dim ReturnStr As String

        If FullLoc Then
            'Linked Database
            If LinkedFileLoc = DBLocation Then
                'Uses TA DB Location & .\TAFiles\
                If TowType = "" Then
                    'TowType is being used for backups(\TAFiles\BACKUP\TowType\)
                    ReturnStr = DBLocation & RelativeLoc
                Else
                    ReturnStr = DBLocation & "\TAFiles\" & TowType & "\"
                End If
            Else
                'Use Linked File Loc
                'Uses LinkFileLoc & .\TAFiles\
                If TowType = "" Then
                    'TowType is being used for backups(\TAFiles\BACKUP\TowType\)
                    ReturnStr = LinkedFileLoc & RelativeLoc
                Else
                    ReturnStr = LinkedFileLoc & "\TAFiles\" & TowType & "\"
                End If
            End If
            Try

                ' With MakeDir the folder is created if missing. A failure is only buffered with
                ' AppendSB, and the path is still returned.
                If MakeDir Then
                    If Directory.Exists(ReturnStr) Then
                    Else
                        Directory.CreateDirectory(ReturnStr)
                    End If
                End If

            Catch ex As Exception
                AppendSB("Error: TAGlobal: TAFiles: Unable to create directory: " & ReturnStr)
            End Try
        Else
            'Sets the relative location 
            'Uses \TAFiles\
            ReturnStr = "\TAFiles\" & TowType & "\"
        End If

        Return ReturnStr
    End Function

#Region "Sets invoice folder path using date section"
    ''' <summary>
    ''' Same as the four-argument TAFiles, except that a non-empty TowType also adds DateSubFolder
    ''' and a backslash. With the "yyyy\MM\dd" text from TAFilesAutoNumberGen this gives
    ''' root\TAFiles\TowType\yyyy\MM\dd\. The empty-TowType case ignores DateSubFolder.
    ''' </summary>
    Friend Function TAFiles(ByVal FullLoc As Boolean, ByVal TowType As String, ByVal RelativeLoc As String, ByVal MakeDir As Boolean, ByVal DateSubFolder As String) As String
        Dim ReturnStr As String

        If FullLoc Then
            'Linked Database
            If LinkedFileLoc = DBLocation Then
                'Uses TA DB Location & .\TAFiles\
                If TowType = "" Then
                    'TowType is being used for backups(\TAFiles\BACKUP\TowType\)
                    ReturnStr = DBLocation & RelativeLoc
                Else
                    ReturnStr = DBLocation & "\TAFiles\" & TowType & "\" & DateSubFolder & "\"
                End If
            Else
                'Use Linked File Loc
                'Uses LinkFileLoc & .\TAFiles\
                If TowType = "" Then
                    'TowType is being used for backups(\TAFiles\BACKUP\TowType\)
                    ReturnStr = LinkedFileLoc & RelativeLoc
                Else
                    ReturnStr = LinkedFileLoc & "\TAFiles\" & TowType & "\" & DateSubFolder & "\"
                End If
            End If
            Try

                If MakeDir Then
                    If Directory.Exists(ReturnStr) Then
                    Else
                        Directory.CreateDirectory(ReturnStr)
                    End If
                End If

            Catch ex As Exception
                AppendSB("Error: TAGlobal: TAFiles: Unable to create directory: " & ReturnStr)
            End Try
        Else
            'Sets the relative location 
            'Uses \TAFiles\
            ReturnStr = "\TAFiles\" & TowType & "\" & DateSubFolder & "\"
        End If

        Return ReturnStr
    End Function
#End Region

#End Region

#Region "Custom Array Functions"
#Region "Count"
    ''' <summary>
    ''' Counts the items of a pipe-separated string. "a|b|c" gives 3, "a||b" gives 3, "" gives 0,
    ''' and "a|b|" gives 2 because empty text after the last pipe is not counted.
    ''' </summary>
    Friend Function CustomArrayCount(ByVal MySBString As String) As Integer
        'String to be broken down - SB
        Dim Tempstr As New System.Text.StringBuilder
        Dim SubLoc, Countvar As Integer
        'Create var check
        Dim TextCheck As Boolean
        Countvar = 0

        'Parsing Names String
        SubLoc = MySBString.IndexOf("|"c)
        ' When a pipe exists, the first item is counted even if it is empty, so "|" gives 1.
        If SubLoc >= 0 Then
            Countvar = Countvar + 1
            MySBString = MySBString.Remove(0, SubLoc + 1) 'Remove Name from string
            TextCheck = True
        Else
            If MySBString = "" Then
            Else
                Countvar = Countvar + 1
            End If
            TextCheck = False
        End If

        If TextCheck Then
            SubLoc = MySBString.IndexOf("|"c)
            Do Until SubLoc < 0
                Countvar = Countvar + 1
                MySBString = MySBString.Remove(0, SubLoc + 1) 'Remove Name from string
                SubLoc = MySBString.IndexOf("|"c)
            Loop
            If MySBString = "" Then
            Else
                Countvar = Countvar + 1
            End If
        End If

        Return Countvar
    End Function
#End Region

#Region "Read Custom Array"
    ''' <summary>
    ''' Returns the text before the first pipe of MySBString and removes that text and the pipe from
    ''' ActualSB. The number of characters removed comes from MySBString, so ActualSB must start
    ''' with the same text, for example by passing ActualSB.ToString. Example: "A|B" returns "A" and
    ''' leaves "B" in ActualSB. A call on "B" then returns "B" and leaves ActualSB unchanged, so the
    ''' caller must stop after the last item itself.
    ''' </summary>
    Friend Function ParseCustomArray(ByVal MySBString As String, ByRef ActualSB As System.Text.StringBuilder) As String
        Dim Tempstr As New System.Text.StringBuilder
        Dim SubLoc As Integer

        'Parsing Names String
        SubLoc = MySBString.IndexOf("|"c)
        If SubLoc >= 0 Then
            Tempstr.Insert(0, MySBString.Substring(0, SubLoc))
            ActualSB.Remove(0, SubLoc + 1) 'Remove Name from string
        Else
            If MySBString = "" Then
            Else
                Tempstr.Insert(0, MySBString.ToString)
            End If
        End If
        Return Tempstr.ToString
    End Function
#End Region
#End Region

#Region "Automated Unique Number Generator"
    ''' <summary>
    ''' Formats the current UTC time as yyMMdd, or as yyMMddHHmmss with FullLength. The result is 6
    ''' or 12 digits with a two-digit year, so values sort by time within a century. Two calls in
    ''' the same day, or the same second with FullLength, give the same value.
    ''' </summary>
    Friend Function AutoNumberGenUtc(ByVal FullLength As Boolean) As String
        'Used to create a unique number out of the current date 
        'with seperate values for Year, Month, and Day values.
        'These add up in order to get a unique value each date.
        'Full Length adds Hour, Minutes, and Seconds per date for 
        'even more uniqueness.
        '
        Dim Tempstr As New System.Text.StringBuilder
        Dim myDate As Date = Date.UtcNow
        'Date Numbers
        Tempstr.Insert(0, Format(myDate, "yy"))
        Tempstr.Append(Format(myDate, "MM"))
        Tempstr.Append(Format(myDate, "dd"))

        If FullLength Then
            'Add seconds and other numbers                        
            Tempstr.Append(Format(myDate, "HH"))
            Tempstr.Append(Format(myDate, "mm"))
            Tempstr.Append(Format(myDate, "ss"))
        End If

        Return Tempstr.ToString
    End Function
#Region "Generates Today's Number"
    ''' <summary>
    ''' Same digits as AutoNumberGenUtc but from local time, so the two can differ by the local
    ''' offset, also across midnight.
    ''' </summary>
    Friend Function AutoNumberGen(ByVal FullLength As Boolean) As String
        'Used to create a unique number out of the current date 
        'with seperate values for Year, Month, and Day values.
        'These add up in order to get a unique value each date.
        'Full Length adds Hour, Minutes, and Seconds per date for 
        'even more uniqueness.
        '
        Dim Tempstr As New System.Text.StringBuilder
        Dim myDate As Date = Now
        'Date Numbers
        Tempstr.Insert(0, Format(myDate, "yy"))
        Tempstr.Append(Format(myDate, "MM"))
        Tempstr.Append(Format(myDate, "dd"))

        If FullLength Then
            'Add seconds and other numbers                        
            Tempstr.Append(Format(myDate, "HH"))
            Tempstr.Append(Format(myDate, "mm"))
            Tempstr.Append(Format(myDate, "ss"))
        End If

        Return Tempstr.ToString
    End Function
#End Region
#Region "Generates DateValue Number"
    ''' <summary>
    ''' Same digits built from a given date, so a stored date reproduces the number made for it.
    ''' </summary>
    Friend Function AutoNumberGen(ByVal parDateValue As Date, ByVal FullLength As Boolean) As String
        'Used to create a unique number out of the current date 
        'with seperate values for Year, Month, and Day values.
        'These add up in order to get a unique value each date.
        'Full Length adds Hour, Minutes, and Seconds per date for 
        'even more uniqueness.
        '
        Dim Tempstr As New System.Text.StringBuilder
        Dim myDate As Date = parDateValue
        'Date Numbers
        Tempstr.Insert(0, Format(myDate, "yy"))
        Tempstr.Append(Format(myDate, "MM"))
        Tempstr.Append(Format(myDate, "dd"))

        If FullLength Then
            'Add seconds and other numbers                        
            Tempstr.Append(Format(myDate, "HH"))
            Tempstr.Append(Format(myDate, "mm"))
            Tempstr.Append(Format(myDate, "ss"))
        End If

        Return Tempstr.ToString
    End Function
#End Region

    ''' <summary>
    ''' Gives the year, month and day as "yyyy\MM\dd" for use as a nested folder name. The
    ''' backslashes are appended separately because a backslash inside a format string escapes the
    ''' next character instead of appearing itself.
    ''' </summary>
    Friend Function TAFilesAutoNumberGen(ByVal parDateValue As Date) As String
        Dim Tempstr As New System.Text.StringBuilder
        Dim myDate As Date = parDateValue
        'Date Numbers
        Tempstr.Insert(0, Format(myDate, "yyyy"))
        Tempstr.Append("\")
        Tempstr.Append(Format(myDate, "MM"))
        Tempstr.Append("\")
        Tempstr.Append(Format(myDate, "dd"))
        Return Tempstr.ToString
    End Function

    ''' <summary>
    ''' Returns the number of days in the month. February has 29 days whenever parYear is divisible
    ''' by 4, and a month outside 1 to 12 matches no case and gives 0.
    ''' </summary>
    Friend Function EndOfMonthDay(ByVal parMonth As Integer, ByVal parYear As Integer) As Integer
        Dim compCalendarMonth As Integer = parMonth
        Dim compCalendarDay As Integer

        Select Case compCalendarMonth
            Case 1, 3, 5, 7, 8, 10, 12 'Day of 31 for Month
                compCalendarDay = 31
            Case 4, 6, 9, 11 'Day of 30
                compCalendarDay = 30
            Case 2 'Check for leap year
                If parYear Mod 4 = 0 Then
                    compCalendarDay = 29 'Leap year
                Else
                    compCalendarDay = 28 'No leap year
                End If
        End Select
        Return compCalendarDay
    End Function
#End Region

    ''' <summary>
    ''' Opens a file with the program that the desktop gives its type. Mono starts only programs, so there the
    ''' file goes to xdg-open (package xdg-utils).
    ''' </summary>
    Friend Sub OpenFileForViewing(ByVal parPath As String)
        Try
            Process.Start(parPath)
        Catch ex As System.ComponentModel.Win32Exception
            ' A Win32Exception from the direct start leads to xdg-open, with backslashes turned
            ' into forward slashes and the path quoted so spaces keep it a single argument. Other
            ' exceptions, and any from this fallback, reach the caller.
            Process.Start("xdg-open", """" & parPath.Replace("\", "/") & """")
        End Try
    End Sub

    ' Mono's lists read no "table.column" DisplayMember of a DataSet (they list the DataSet itself): each such
    ' list of the form shows its table, and its selection moves the table's position, as .NET's does.
    Friend Sub BindLists(ByVal c As System.Windows.Forms.Control)
        For Each d As System.Windows.Forms.Control In c.Controls
            Dim l As System.Windows.Forms.ListControl = TryCast(d, System.Windows.Forms.ListControl)
            ' Only list controls bound to a DataSet with a "table.column" DisplayMember are
            ' rewritten. Afterwards their DataSource is a table, so a second call on the same form
            ' skips them and adds no second handler.
            If l IsNot Nothing AndAlso TypeOf l.DataSource Is DataSet AndAlso l.DisplayMember.Contains(".") Then
                Dim ds As DataSet = l.DataSource
                Dim p() As String = l.DisplayMember.Split("."c)
                l.DataSource = ds.Tables(p(0))
                l.DisplayMember = p(1)
                If l.SelectedIndex < 0 Then l.Text = "" ' an empty table leaves the DataSet's name
                ' The handler moves the form's binding position for the DataSet and table name,
                ' the pair used by other controls bound through that DataSet, to the selected row.
                ' With no selection the position is left alone.
                AddHandler l.SelectedValueChanged, Sub() If l.SelectedIndex >= 0 Then c.FindForm.BindingContext(ds, p(0)).Position = l.SelectedIndex
            End If
            ' The recursion reaches controls nested inside containers at any depth.
            BindLists(d)
        Next
    End Sub

#Region "Log Processing"
    ''' <summary>
    ''' Adds one CRLF-terminated line to the shared GlobalSB log buffer; nothing reaches disk until
    ''' LogGSB. The first line after an empty buffer is preceded by a timestamp line, and later
    ''' lines carry a timestamp prefix only with VerboseLogging. Passing vbCrLf alone adds a blank
    ''' line with no timestamp.
    ''' </summary>
    Friend Sub AppendSB(ByVal AddText As String)
        If GlobalSB.Length = 0 Then
            GlobalSB.Insert(0, Now)
            GlobalSB.Append(vbCrLf)
            GlobalSB.Append(AddText)
            GlobalSB.Append(vbCrLf)
        Else
            If AddText = vbCrLf Then
                GlobalSB.Append(vbCrLf)
            Else
                If VerboseLogging Then
                    GlobalSB.Append(Now.ToString & ": " & AddText)
                Else
                    GlobalSB.Append(AddText)
                End If
                GlobalSB.Append(vbCrLf)
            End If
        End If
    End Sub

    ' EndCurrentEdit as .NET does it: the bound controls' values (those set by code too) go into the row first,
    ' a value that does not parse leaves the row's; Mono's EndCurrentEdit takes only what a control's
    ' Validating took.
    Friend Sub EndEdit(ByVal m As System.Windows.Forms.BindingManagerBase)
        For Each b As System.Windows.Forms.Binding In m.Bindings
            Try
                ' Failures of single bindings are ignored, so the other bindings and
                ' EndCurrentEdit still run.
                b.WriteValue()
            Catch ex As Exception
            End Try
        Next
        m.EndCurrentEdit()
    End Sub

    ' Mono's DateTimePicker takes a Text only in its own format, so a date bound to a picker's Text is shown
    ' (and saved back) in that format, as .NET parses any date text; Mono's Binding(..., True) leaves
    ' formatting off.
    Friend Sub DatePickerFormats(ByVal c As System.Windows.Forms.Control)
        For Each d As System.Windows.Forms.Control In c.Controls
            ' Children are handled before the control itself, so pickers inside containers are
            ' reached at any depth.
            DatePickerFormats(d)
        Next
        Dim p As System.Windows.Forms.DateTimePicker = TryCast(c, System.Windows.Forms.DateTimePicker)
        If p Is Nothing Then Exit Sub
        For Each b As System.Windows.Forms.Binding In p.DataBindings
            b.FormattingEnabled = True
            ' The format string follows the picker's own format: CustomFormat when Custom, "D" for
            ' Long, "d" for Short, and "T" otherwise, which covers Time.
            If b.PropertyName = "Text" Then b.FormatString = If(p.Format = System.Windows.Forms.DateTimePickerFormat.Custom, p.CustomFormat, If(p.Format = System.Windows.Forms.DateTimePickerFormat.Long, "D", If(p.Format = System.Windows.Forms.DateTimePickerFormat.Short, "d", "T")))
        Next
    End Sub

    ''' <summary>
    ''' Appends a footer of the time and two separator lines, appends the whole buffer to
    ''' EventLog.txt in the current directory, and clears the buffer. If writing fails, the buffer
    ''' is kept for the next attempt. When it then exceeds 20480 characters it is emptied first, so
    ''' repeated failures cannot grow it without bound. The error itself is then buffered.
    ''' </summary>
    Friend Sub LogGSB()
        Try
            ' With an empty buffer, this line also gets AppendSB's first-line timestamp, so the
            ' time appears twice.
            AppendSB(Now)
            AppendSB("---<<<>>>---")
            AppendSB("---<<<>>>---")

            Dim SW As New StreamWriter(CurDir().ToString & "\EventLog.txt", True)
            SW.Write(GlobalSB.ToString)
            SW.Close()

            GlobalSB.Remove(0, GlobalSB.Length)

        Catch ex As Exception
            'When unable to post to log file then clears the string builder
            'and posts the exeption
            If GlobalSB.Length > 20480 Then
                GlobalSB.Remove(0, GlobalSB.Length)
                AppendSB("---<<<>>>---")
                AppendSB("---<<<LogGSB CLEARED>>>---")
                AppendSB("---<<<>>>---")
            End If
            AppendSB("Unable to write to Tow Admin Event Log:")
            AppendSB("TowAdminGlobal: LogGSB")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            AppendSB("---<<<>>>---")
            AppendSB("---<<<>>>---")
        End Try

    End Sub

    ''' <summary>
    ''' Appends a progress mark that alternates between "O" and "o", chosen from the last character
    ''' of the buffer. With parEnd the line is ended, so the next AppendSB text starts on its own
    ''' line.
    ''' </summary>
    Friend Sub GSBTickTock(ByVal parEnd As Boolean)
        If GlobalSB.ToString.EndsWith("O") Then
            GlobalSB.Append("o")
        Else
            GlobalSB.Append("O")
        End If
        If parEnd Then GlobalSB.Append(vbCrLf)
    End Sub

#Region "Prep Security File"
    ''' <summary>
    ''' Renames the Security File from "Security Event Log" to "Security Event Log TimeStamp" before any more events are logged; saving the previous day's events to a backup file .bak
    ''' </summary>
    ''' <remarks>
    ''' Writes Exent File to "Backups" - weekly cleanup will remove files older than 1 week
    ''' </remarks>
    Friend Sub PrepSecurityFile()
        Dim SBZ As New System.Text.StringBuilder
        Dim BackupName As String
        Dim myDate As Date = Now

        Try

            'Exent Log - Saves backus of Exent Log only once a Day
            If File.Exists(CurDir().ToString & "\sel.txt") Then
                ' Acts only when sel.txt was created more than one day ago; a newer file is left
                ' in place.
                If File.GetCreationTime(CurDir.ToString & "\sel.txt") < DateAdd(DateInterval.Day, -1, Now) Then

                    'Name Check
                    'Checks for Date and Time to create unique Security File Name
                    'Date Numbers
                    SBZ.Insert(0, Format(myDate, "yy"))
                    SBZ.Append(Format(myDate, "MM"))
                    SBZ.Append(Format(myDate, "dd"))
                    'Time Numbers
                    SBZ.Append(Format(myDate, "HH"))
                    SBZ.Append(Format(myDate, "mm"))
                    SBZ.Append(Format(myDate, "ss"))
                    ' The backup name is "ExentLog_" followed by yyMMddHHmmss, with no extension.
                    ' The file moves to the current directory plus "\TAFiles\BACKUP\AUTO\". If
                    ' that folder does not exist, the move throws and the Catch block logs it.
                    BackupName = "ExentLog_" & SBZ.ToString

                    'Renames the Security Log to Security Log w/ Time Stamp only if the date is 1 day or older
                    File.Move(CurDir().ToString & "\sel.txt", CurDir().ToString & TAFiles(False, "BACKUP\AUTO", "", False) & BackupName)

                    'DeleteBackups
                    'Deletes Security Log files older than 1 week/7 days
                    For Each OldLog As String In Directory.GetFiles(CurDir().ToString & TAFiles(False, "BACKUP\AUTO", "", False), "ExentLog_*")
                        ' Deletes ExentLog_ files in the backup folder whose last write time is
                        ' more than seven days ago.
                        If File.GetLastWriteTime(OldLog) < DateAdd(DateInterval.Day, -7, Now) Then
                            File.Delete(OldLog)
                        End If
                    Next

                End If
            End If
        Catch ex As Exception
            AppendSB("Unable to write to delete Security Event Log:")
            AppendSB("TowAdminGlobal: DeleteSecurityLog")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            ' Errors are flushed straight to EventLog.txt with LogGSB.
            LogGSB()
        Finally
            SBZ.Remove(0, SBZ.Length)
        End Try
    End Sub
#End Region

#End Region

End Module
