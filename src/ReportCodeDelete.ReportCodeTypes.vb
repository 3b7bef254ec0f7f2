Partial Public Class ReportCodeDelete

    ''' <summary>
    ''' The values of ReportCodeType that ReportCodeConfig sets: 1 to 4 are the report code tabs
    ''' (account reference, reason code, PD code, lien write-off), 101 the custom commission rates.
    ''' </summary>
    Private Enum ReportCodeTypes
        RC_Report = 1
        RC_Tow = 2
        RC_Accident = 3
        RC_Collection = 4
        RC_Commission = 101
    End Enum

End Class
