Option Explicit On
Option Strict On

Imports TowAdmin.Enums


Partial Module TowAdminGlobal_Alt

    ''' <summary>
    ''' VIN must hold at least 10 characters, since positions 0 through 9 are read from the
    ''' StringBuilder and a shorter string throws.
    ''' </summary>
    Friend Sub DecodeVIN(ByVal VIN As String, ByRef Make As String, ByRef Model As String, ByRef Year As String, ByRef Body As String, ByRef Valid As String)

        Dim WMI As String 'World Manufacturer Indicator
        Dim CheckDigit As String '9th Digit
        Dim YearDigit As String '10th digit of VIN

        Dim FoundMake As Boolean = False
        Dim MakeDetermined As Boolean = False
        Dim MFG_Plant_Found As Boolean = False

        Dim vinBuild As System.Text.StringBuilder
        vinBuild = New System.Text.StringBuilder
        vinBuild.Insert(0, VIN)

        'Note Potential Hyndai/Kia conflict in first section of VIN

        WMI = CStr(vinBuild(0)) & CStr(vinBuild(1)) & CStr(vinBuild(2))

        'FROM THE NHTSA:
        'Check digit (section 9) has no check digit if the Vehicle Descriptor Section (VDS) is less than 6 characters
        'All Suzuki, Hyundai and Nissan vehicles contain the check digit in the NA version

        CheckDigit = CStr(vinBuild(8))
        YearDigit = CStr(vinBuild(9))

        Year = GetYear(YearDigit)

        Make = GetMake_Primary(WMI, vinBuild(3), Year, FoundMake)
        ' Make is replaced by the secondary lookup only when the primary one reports no match.
        If Not FoundMake Then Make = GetMake_Secondary(WMI, FoundMake)

        ' Runs after both make lookups because it takes Make, and its flags decide the two
        ' fallbacks below.
        GetModel_Primary(VIN, WMI, Make, Model, Year, Body, MakeDetermined, MFG_Plant_Found)
        If Not MakeDetermined Then GetModel_Secondary(VIN, Make, Model, Year)

        If Not MFG_Plant_Found Then GetBody_Secondary(VIN, Make, Body)

        Valid = ValidateCheckSum(vinBuild)

    End Sub

End Module
