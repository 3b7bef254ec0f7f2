' The program's report classes that no other file defines. Each is a report over the data set that its
' caller hands to SetDataSource; its layout is the CR_<name>.rpt file.

Public Class CR_AR_NOTICE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' Like every class in this file, this one declares no members, so its constructor, loading of its
''' layout, SetDataSource, printing and export all come unchanged from ReportClass. Two classes here
''' therefore differ only in their names, and so in which .rpt layout each pairs with.
''' </summary>
Public Class CR_CA_CVC22651_07
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_INF1126
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_INF70
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' This class and the REG138 variants after it share the same inherited behaviour. Only the layout
''' each loads sets them apart, so a change meant for all of them must be made in each .rpt file
''' rather than in code.
''' </summary>
Public Class CR_CA_REG138
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG138_INFO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG138_INFO_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG138_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG168_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG168_LSP
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG168_LSP_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG168_LSP_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG256
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG256_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG256_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG256_LSP
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG656
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG656_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG656_LB2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG656_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG659
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG659_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG659_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG668
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG684_LSP_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG686
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG686_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REG686_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_REMOVAL_NOTICE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_CA_SWBPTOR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IA_411090
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IA_411104
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IA_AoS
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' The three auction-notice classes and the two impound-notice classes that follow are all
''' identical in code. Any difference between what they print lies wholly in their layouts and in
''' the data each caller hands to SetDataSource.
''' </summary>
Public Class CR_IN_AUCTION_NOTICE_BLANK
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IN_AUCTION_NOTICE_LO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IN_AUCTION_NOTICE_RO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IN_IMPOUND_NOTICE_BLANK
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_IN_IMPOUND_NOTICE_LO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_TX_NOTICE2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_AVR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_AVR_INFO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_AVR_INFO_LASER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_AVR_NOLIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_CO_KING_IVHR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_CO_KING_IVHR_BLANK
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_CO_KING_PPIR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_RTTOML1
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_WA_RTTOML2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_3060
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_6090
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_90
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_BILLING
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_COMPANY
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_LABEL
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_LO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_RO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ADDRESS_SO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CDR_ACTIVITY_SALES
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CDR_DISPATCH
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CDR_INCOME
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CDR_INCOME1
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CDR_SALES
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CERT_OF_MAIL
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_CERT_OF_MAIL_LB
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_BILLING_LEFT_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_BILLING_RIGHT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_BILLING_RIGHT_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_BILLING_RIGHT_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_BILLING_RIGHT_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_CENTER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_CENTER_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_CENTER_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_CENTER_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_LEFT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_LEFT_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_LEFT_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_LEFT_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_RIGHT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_RIGHT_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' Visual Basic names are case-insensitive, so a new report class whose name differs from one here
''' only in letter case, such as in this lowercase x, would clash with it in the same namespace.
''' </summary>
Public Class CR_XI_ENVELOPE_CM_x
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_CM_x_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_LO_x
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_LO_x_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_RO_RIGHT_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_RO_RIGHT_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_RO_x
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_RO_x_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_CENTER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_CENTER_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_CENTER_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_CENTER_WORA_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_LEFT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_LEFT_SM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_x
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ENVELOPE_SRO_x_WORA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_IMP_LOG
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_IMP_LOG_LWO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_IMP_LOG_LWO_PDCODE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_MAINTENANCE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_NOTES
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_OPTIONS
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_PAYMENT_CONTRACT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_PAYMENT_CONTRACT_RO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_PROPERTY_ADDRESS_BOOK
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_PROPERTY_CONTRACT_01
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_QB_CHECKLIST
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_AGENCY
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_COMMISSION
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_CUSTOMER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_EMPLOYEE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_PROPERTY
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_ROI_TRUCK
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SEPARATOR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_BILLING
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_BILLING_NR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_CM
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_CM_NR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_LO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_LO_NR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_RO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_RO_NR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_SO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_ADDRESS_SO_NR
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_AUCTION
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_AUCTION_INCIDENT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_AUCTION_LIEN
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_COMPANY_HEADER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_CHARGES_TOWING
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_DISPATCH
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_OWNER
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_OWNER_NOSRO
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_PAYMENTS
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_RELEASE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_TOW_DATA
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_TOW_DATA_SHORT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_VEHICLE
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_VEHICLE_DL
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_VEHICLE_NODL
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IMP_VEHICLE_SHORT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

''' <summary>
''' The four numbered classes here are alike in code, each an empty ReportClass. Adding a fifth
''' needs only another empty class of the same form and its matching .rpt file.
''' </summary>
Public Class CR_XI_SR_IP1
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IP2
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IP3
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_SR_IP4
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class

Public Class CR_XI_TRANSPORT_LOG
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
