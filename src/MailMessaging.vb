Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO.File
Imports Microsoft.SqlServer.Server
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared.ParameterValues
Imports System.Data.OleDb

Partial Public Class MailMessaging
    Inherits System.Windows.Forms.Form

End Class
