Partial Public Class CA_DMV
    Inherits Form

    ''' <summary>
    ''' Outcome of a logon attempt. No values are assigned, so OK is 0, REDO 1 and FAIL 2, and
    ''' reordering the members changes those numbers.
    ''' </summary>
    Protected Enum LOGON_ACTION
        OK
        REDO
        FAIL
    End Enum

    ''' <summary>
    ''' Every code is negative and set explicitly, so new members leave existing values unchanged.
    ''' The numbering has gaps: -107 is followed by -120, -130 and -1000.
    ''' </summary>
    Protected Enum VALIDATE_ERROR
        ''' <summary>
        ''' too many attempts on validation
        ''' </summary>
        TOO_MANY_ATTEMPTS = -100

        ''' <summary>
        ''' Temp password has expired, user should be directed to change password box
        ''' </summary>
        EXPIRED_TEMP = -101

        ''' <summary>
        ''' Password expired user should be prompted to change password
        ''' </summary>
        EXPIRED_PERMANENT = -102

        ''' <summary>
        ''' Username not found
        ''' </summary>
        INVALID_USERID = -103

        ''' <summary>
        ''' Company is not valid / good
        ''' </summary>
        COMPANY_NOT_GOOD = -104

        ''' <summary>
        ''' User is not valid / Good 
        ''' </summary>
            USER_NOT_GOOD = -105

        ''' <summary>
        ''' Password is expiring -- should happen this many days before actual exp date
        ''' </summary>
            PASSWORD_EXPIRING = -106

        ''' <summary>
        ''' Temp password that has not expired
        ''' </summary>
            TEMP_PASSWORD = -107

        ''' <summary>
        ''' New password already exists
        ''' </summary>
            PASSWORD_ALREADY_EXISTS = -120

        ''' <summary>
        ''' Error getting user info from dataset
        ''' </summary>
            UNABLE_TO_GET_USER_INFO = -130


        ''' <summary>
        ''' Unhandled exception
        ''' </summary>
            ERROR_GENERAL = -1000
    End Enum


    End Class
