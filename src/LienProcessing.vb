Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class LienProcessing
    Inherits System.Windows.Forms.Form
End Class
