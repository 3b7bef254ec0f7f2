' Partial Windows Forms class holding a protected integer counter and a component container field.
Imports System.Net.Mime.MediaTypeNames
Imports CrystalDecisions.ReportSource
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Telerik.Windows.Documents.Fixed.Model
Imports Telerik.Windows.Documents

Partial Public Class CA_DMV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts at zero by default and is protected, so derived forms can read and change it.
    ''' </summary>
    Protected mRetries As Integer
    Private components As System.ComponentModel.IContainer

End Class
