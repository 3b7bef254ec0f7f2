' Checks whether a two-letter abbreviation is one of 51 codes (the 50 US states plus DC),
' alongside ZIP, city and state routines that other parts of the module can call as Friend
' members. Option Compare Text applies to every string comparison in this file, so all matching
' here ignores letter case. The ByRef parameters on the Verify and Update routines let a call hand
' a changed city, state or ZIP back to its caller.
Option Compare Text

Partial Module TowAdminGlobal_Alt
    Friend Function VerifyZIP(parZIP As String) As Boolean
        Return True
    End Function
    Friend Function VerifyState(parState As String, parZip As String, ShowError As Boolean) As Boolean
        Return True
    End Function
    Friend Function VerifyCity(ByRef parCity As String, parZip As String, ShowError As Boolean) As Boolean
        Return True
    End Function

    Friend Function UpdateState(ByRef parState As String, parZip As String, ShowError As Boolean) As Boolean
        Return True
    End Function
    Friend Function UpdateCity(ByRef parCity As String, parZip As String, ShowError As Boolean) As Boolean
        Return True
    End Function
    Friend Function UpdateZIP(parCity As String, parState As String, ByRef parZip As String, ShowError As Boolean) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Looks at the abbreviation alone, with no ZIP involved, so the result says only whether the
    ''' code exists, not whether it fits a given address.
    ''' </summary>
    Friend Function IsValidUSState(parState As String) As Boolean
        ' bRtn starts False, so any input that no Case lists comes back False, whether it is a
        ' territory code such as PR or GU, a full name such as "Texas", or padded text such as "
        ' CA".
        Dim bRtn = False
        ' Because of Option Compare Text at the top of the file, "tx", "Tx" and "TX" all match
        ' Case "TX", so callers need not upper-case the input first.
        Select Case parState
            Case "AL"
                bRtn = True
            Case "AK"
                bRtn = True
            Case "AZ"
                bRtn = True
            Case "AR"
                bRtn = True
            Case "CA"
                bRtn = True
            Case "CO"
                bRtn = True
            Case "CT"
                bRtn = True
            Case "DE"
                bRtn = True
            ' DC is accepted alongside the states, which is why the list holds 51 entries rather
            ' than 50.
            Case "DC"
                bRtn = True
            Case "FL"
                bRtn = True
            Case "GA"
                bRtn = True
            Case "HI"
                bRtn = True
            Case "ID"
                bRtn = True
            Case "IL"
                bRtn = True
            Case "IN"
                bRtn = True
            Case "IA"
                bRtn = True
            Case "KS"
                bRtn = True
            Case "KY"
                bRtn = True
            Case "LA"
                bRtn = True
            Case "ME"
                bRtn = True
            Case "MD"
                bRtn = True
            Case "MA"
                bRtn = True
            Case "MI"
                bRtn = True
            Case "MN"
                bRtn = True
            Case "MS"
                bRtn = True
            Case "MO"
                bRtn = True
            Case "MT"
                bRtn = True
            Case "NE"
                bRtn = True
            Case "NV"
                bRtn = True
            Case "NH"
                bRtn = True
            Case "NJ"
                bRtn = True
            Case "NM"
                bRtn = True
            Case "NY"
                bRtn = True
            Case "NC"
                bRtn = True
            Case "ND"
                bRtn = True
            Case "OH"
                bRtn = True
            Case "OK"
                bRtn = True
            Case "OR"
                bRtn = True
            Case "PA"
                bRtn = True
            Case "RI"
                bRtn = True
            Case "SC"
                bRtn = True
            Case "SD"
                bRtn = True
            Case "TN"
                bRtn = True
            Case "TX"
                bRtn = True
            Case "UT"
                bRtn = True
            Case "VT"
                bRtn = True
            Case "VA"
                bRtn = True
            Case "WA"
                bRtn = True
            Case "WV"
                bRtn = True
            Case "WI"
                bRtn = True
            Case "WY"
                bRtn = True
        End Select
        Return bRtn
    End Function

End Module
