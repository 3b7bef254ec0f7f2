Imports System.Data.OleDb

Partial Module TowAdminGlobal

#Region "Regional Backoffice API Web Services"

    '   VARIBLE BEGIN REGION. 

    'AppointmentsSync
    Friend IMPCount As Integer
    Friend TRNCount As Integer
    Friend RELCount As Integer
    Friend AUCCount As Integer
    Friend DISCount As Integer
    Friend APPCount As Integer
    Friend TASCount As Integer
    Friend SCHCount As Integer
    Friend ApptThreadsComplete As Integer   'Get the number of threads remaining here...
    Friend MainWindowLoading As Boolean = True 'flag to update first time...
    Friend Const NullDate As Date = #1/1/1901#   'the date that stands for no date
#End Region
#Region "Module Encryption"

    'SecurityEncryptionFunctions
    Private m_des As New System.Security.Cryptography.TripleDESCryptoServiceProvider
    ''' <summary>
    ''' Text goes through UTF-8 on the way into encryption and back through UTF-8 after decryption,
    ''' so the same encoding has to be used in both directions for a round trip to return the
    ''' original string.
    ''' </summary>
    Private m_utf8 As New System.Text.UTF8Encoding
    'Passphrase, Salt, And Initialization Vectors - placeholders, supply the real values
    Private SecurityPK_24() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}
    Private SecurityPK_128() As Byte = New Byte(127) {}
    ''' <summary>
    ''' Triple DES works on 8-byte blocks, so the initialization vector is 8 bytes. Every encryptor
    ''' and decryptor below uses this same array, and a value encrypted with one IV only decrypts
    ''' with that same IV.
    ''' </summary>
    Private SecurityIV() As Byte = New Byte(7) {}
    Friend XKeyXP As String = "Software\TALVETIA\TowAdmin"
    ''' <summary>
    ''' Wow6432Node is where 64-bit Windows keeps registry keys for 32-bit programs, so the read
    ''' path and the write path here differ even though both name the same subkey.
    ''' </summary>
    Friend XKeyWin7Read As String = "Software\Wow6432Node\TALVETIA\TowAdmin"
    Friend XKeyWin7Write As String = "Software\TALVETIA\TowAdmin"
#End Region
    ' Begin GPS TrackerServiceUtility Variables
    Friend gvGPSAccount As String = "TALVETIA"
    Friend gvGPSUserName As String = "TowDispatch"
    Friend gvGPSPassword As String = "<GPS_PASSWORD>"
    Friend gvGPSAPIKey As String = "<GPS_API_KEY>"
    ' End GPS TrackerServiceUtility Variables
#Region " TowAdmin Auction Functions "
    ''' <summary>
    ''' Returns the cloud result, not the connection result. It is False when the portal check comes
    ''' back empty or when the remove call reports failure, and each case shows its own notice.
    ''' </summary>
    Friend Function RemoveAuction(ByVal parAuctionVehicleId As String) As Boolean
        WorkingBit = True	'Temp value for block purposes.
        XProcessCount += 1 'Increment Global Process Counter
        'progress display
        Dim splash_task As New ClassXProcessing(10)
        ' Only the outermost caller resets the progress values and starts the timer. If a routine
        ' already holding XProcessCount at 1 calls this, the count becomes 2 and the splash stays
        ' with that caller.
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            splash_task.Start()
        Else
            'Do Nothing - Allow the Proceeding Process to Manage the Splash Screen process :)
        End If

        AppendSB("Begin Remove Auction")

        Dim blnresult As Boolean
        Dim vResult As Boolean = False
        blnresult = False

        AppendSB("Verifying Internet Connection...")
        ' When this is the outermost call, progress goes from 1 to 21. When nested, 20 is added to
        ' whatever the outer routine has set.
        SplashProgress += 20

        ' Check Internet Connectivity
        Dim azureserv As New TowAdminGlobal_NoObfuscate.AzureServices
        ' GetPortal is not wrapped in a Try here, so an exception from it goes straight to the
        ' caller.
        Dim strbusiness As String = azureserv.GetPortal()

        ' An empty portal reply is taken to mean no Internet connection.
        If strbusiness = "" Then
            blnresult = False
        Else
            blnresult = True
        End If

        If blnresult Then
            vResult = azureserv.Auction_RemoveVehicle_Legacy(parAuctionVehicleId)
            If vResult Then
                'Vehicle removed
            Else
                ProcessingPause = True
                MsgBox("This auction vehicle was not removed from the cloud.", MsgBoxStyle.OkOnly, "Remove Auction Vehicle Error")
                ProcessingPause = False
            End If
        Else
            'no connection 
            ProcessingPause = True
            MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, "Remove Auction Vehicle")
            blnresult = False
            ProcessingPause = False
        End If

        AppendSB("End Remove Auction")

        LogGSB()

        ' Only the last routine to finish brings the count to zero. That routine clears WorkingBit
        ' and drops its progress timer reference.
        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            splash_task = Nothing
            Call System.GC.Collect()
        End If
        Return vResult
    End Function

    ''' <summary>
    ''' Follows the same counter, progress, connection-check and return pattern as RemoveAuction,
    ''' but calls the inventory removal service instead.
    ''' </summary>
    Friend Function RemoveInventory(ByVal parVehicleInventoryId As String) As Boolean
        WorkingBit = True	'Temp value for block purposes.
        XProcessCount += 1 'Increment Global Process Counter
        'progress display
        Dim splash_task As New ClassXProcessing(10)
        If XProcessCount <= 1 Then
            XProcessCount = 1
            SplashProgressMax = 100
            SplashProgress = 1
            splash_task.Start()
        Else
            'Do Nothing - Allow the Proceeding Process to Manage the Splash Screen process :)
        End If

        AppendSB("Begin Remove Inventory")

        Dim blnresult As Boolean
        Dim vResult As Boolean = False
        blnresult = False

        AppendSB("Verifying Internet Connection...")
        SplashProgress += 20

        ' Check Internet Connectivity
        Dim azureserv As New TowAdminGlobal_NoObfuscate.AzureServices
        Dim strbusiness As String = azureserv.GetPortal()

        If strbusiness = "" Then
            blnresult = False
        Else
            blnresult = True
        End If

        If blnresult Then
            vResult = azureserv.LegacyVehicleInventoryRemove(parVehicleInventoryId)
            If vResult Then
                'Vehicle removed
            Else
                ProcessingPause = True
                MsgBox("This inventory vehicle was not removed from the cloud.", MsgBoxStyle.OkOnly, "Remove Inventory Vehicle Error")
                ProcessingPause = False
            End If
        Else
            'no connection 
            ProcessingPause = True
            MsgBox("The Tow Administrator was unable to connect to the cloud. Please check your Internet connection and try again later.", MsgBoxStyle.OkOnly, "Remove Inventory Vehicle")
            blnresult = False
            ProcessingPause = False
        End If

        AppendSB("End Remove Inventory")

        LogGSB()

        XProcessCount -= 1
        If XProcessCount <= 0 Then
            XProcessCount = 0
            WorkingBit = False
            splash_task = Nothing
            Call System.GC.Collect()
        End If
        Return vResult
    End Function

#End Region

#Region " Encryption "

    'Encrypt the specified byte array with TRIPLE DES using the key and initialization vector specified above
    Friend Function SecurityEncryptByte(ByVal ByteToEncrypt() As Byte) As Byte()
        Dim bytNull() As Byte
        Try
            ' Each call creates a new encryptor from the shared provider with the 24-byte key and
            ' the 8-byte IV. Transform then does the streaming.
            Return Transform(ByteToEncrypt, m_des.CreateEncryptor(SecurityPK_24, SecurityIV))
        Catch ex As Exception
            'Error Logging
            AppendSB("TowAdmin: SecurityEncrypt")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: (Byte)" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "Security Encrypt Error")
            SplashPause = False
            ProcessingPause = False
            bytNull(0) = 0
            Return bytNull
        End Try
    End Function

    'Decrypt the specified byte array with TRIPLE DES using the key and initialization vector specified above
    Friend Function SecurityDecryptByte(ByVal ByteToDecrypt() As Byte) As Byte()
        Dim bytNull() As Byte
        Try
            ' Decryption uses the same key and IV as SecurityEncryptByte, so it only reverses
            ' output produced there.
            Return Transform(ByteToDecrypt, m_des.CreateDecryptor(SecurityPK_24, SecurityIV))
        Catch ex As Exception
            'Error Logging
            AppendSB("TowAdmin: SecurityDecrypt")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: (Byte)" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "Security Decrypt Error")
            SplashPause = False
            ProcessingPause = False
            bytNull(0) = 0
            Return bytNull
        End Try
    End Function

    'Encrypt the specified text with TRIPLE DES using the key and initialization vector specified above
    Friend Function SecurityEncryptText(ByVal TextToEncrypt As String) As String
        Try
            ' The error sentinel is passed back unchanged, so a value whose earlier encryption
            ' failed is not encrypted a second time.
            If TextToEncrypt = "ENCRYPTERROR" Then
                Return "ENCRYPTERROR"
            Else
                Dim bytData As Byte() = m_utf8.GetBytes(TextToEncrypt)
                ' With the provider's default PKCS7 padding, output is always a whole number of
                ' 8-byte blocks. For example, "hello" is 5 bytes, which pads to 8 bytes.
                Dim bytEncrypt As Byte() = Transform(bytData, m_des.CreateEncryptor(SecurityPK_24, SecurityIV))
                ' Base64 turns the cipher bytes into storable text. The smallest output, one
                ' 8-byte block, becomes 12 characters, and that is why SecurityDecryptText treats
                ' shorter strings as plain.
                Return Convert.ToBase64String(bytEncrypt)
            End If
        Catch ex As Exception
            'Error Logging
            AppendSB("TowAdmin: SecurityEncrypt")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ProcessingPause = True
            SplashPause = True
            MsgBox("An error has been detected: (Text)" & vbCrLf & vbCrLf & ex.Message & vbCrLf & ex.StackTrace, MsgBoxStyle.OkOnly, "Security Encrypt Error")
            SplashPause = False
            ProcessingPause = False
            ' On any failure the caller gets the sentinel rather than the original text.
            Return "ENCRYPTERROR"
        End Try
    End Function

    'Decrypt the specified text with TRIPLE DES using the key and initialization vector specified above
    Friend Function SecurityDecryptText(ByVal TextToDecrypt As String) As String
        Try
            If TextToDecrypt = "DECRYPTERROR" Then
                Return "DECRYPTERROR"
            Else
                ' Text shorter than 12 characters cannot come from SecurityEncryptText, so it is
                ' returned as is. Both inner branches return the input.
                If TextToDecrypt.Length < 12 Then
                    If TextToDecrypt.Length = 8 Then
                        Return TextToDecrypt 'Inconsequential Value, Ignore
                    Else
                        Return TextToDecrypt 'Already Decrypted
                    End If
                End If

                ' Text that does not look like Base64 is taken to be plain already and is returned
                ' untouched.
                If IsBase64String(TextToDecrypt) Then
                    Dim bytData As Byte() = System.Convert.FromBase64String(TextToDecrypt)
                    Dim bytDecrypt As Byte() = Transform(bytData, m_des.CreateDecryptor(SecurityPK_24, SecurityIV))
                    Return m_utf8.GetString(bytDecrypt)
                Else
                    Return TextToDecrypt
                End If
            End If
        Catch ex As Exception
            'Error Logging
            AppendSB("TowAdmin: Security Decrypt")
            AppendSB(TextToDecrypt.ToString)
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' A failed decryption returns the input unchanged and shows no message box. For
            ' example, "ABCDEFGHIJKL" passes the Base64 check but decodes to 9 bytes, which is not
            ' a multiple of 8. The decryptor throws, Transform logs and rethrows, and the text
            ' comes back as it was given.
            Return TextToDecrypt
        End Try
    End Function

    Friend Function IsBase64String(parText As String) As Boolean
        Try
            ' Trimming affects only this check and not the caller's string. A valid string must
            ' have a length that is a multiple of 4 and use only the Base64 alphabet with up to
            ' three trailing "=". For example, "abc=" passes and "abc" fails.
            parText = parText.Trim()
            Return (parText.Length Mod 4 = 0) AndAlso System.Text.RegularExpressions.Regex.IsMatch(parText, "^[a-zA-Z0-9\+/]*={0,3}$", System.Text.RegularExpressions.RegexOptions.None)
        Catch ex As Exception
            ' Input that throws here, such as Nothing on Trim, counts as not Base64.
            Return False
        End Try
    End Function

    Private Function Transform(ByVal Input() As Byte, ByVal CryptoTransform As System.Security.Cryptography.ICryptoTransform) As Byte()
        Try
            'create the necessary streams
            Dim memStream As System.IO.MemoryStream = New System.IO.MemoryStream
            ' In Write mode the CryptoStream transforms whatever is written to it and passes the
            ' result into memStream.
            Dim cryptStream As System.Security.Cryptography.CryptoStream = New System.Security.Cryptography.CryptoStream(memStream, CryptoTransform, System.Security.Cryptography.CryptoStreamMode.Write)

            'transform the bytes as requested
            cryptStream.Write(Input, 0, Input.Length)
            ' FlushFinalBlock writes the padded last block when encrypting and strips the padding
            ' when decrypting. Without it the final block never reaches memStream.
            cryptStream.FlushFinalBlock()

            'Read the memory stream and convert it back into byte array
            memStream.Position = 0
            ' VB sizes arrays by upper bound, so Length - 1 gives exactly Length elements.
            ' Decrypting the single block that holds an empty string yields 0 bytes, which makes
            ' result(-1), an empty array.
            Dim result(CInt(memStream.Length - 1)) As Byte
            memStream.Read(result, 0, result.Length)

            'close and release the streams
            memStream.Close()
            cryptStream.Close()

            'hand back the encrypted buffer
            Return result
        Catch ex As Exception
            'Error Logging
            AppendSB("TowAdmin: SecurityTransform")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Throw rethrows the original exception, so each calling Security function's own Catch
            ' decides between a sentinel, the unchanged input or a message box.
            Throw
        End Try
    End Function

#End Region

#Region " UNUSED LEGACY CODE - EX PaymentsEmail "

    Friend gvListTDCallDup As New List(Of String)

    ''' <summary>
    ''' Returns False whatever arguments are passed.
    ''' </summary>
    Friend Function EmailSecurity(ByVal parTXTMSGBody As System.Text.StringBuilder, ByVal parTXTMSGSubject As String, ByVal parTXTMSGRecipient As String) As Boolean

        Return False
    End Function

#End Region

End Module
