' Creates the ResourceThreads form, keeps a query type and date in fields, and disposes the
' designer's components container along with the form.
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls
Imports System.Math
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports Telerik

Partial Public Class ResourceThreads
    Inherits System.Windows.Forms.Form
    Public Sub New(ByVal QueryType As String, ByVal QueryDate As DateTime)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        MyQueryType = QueryType
        MyDate = QueryDate
    End Sub
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose releases components; the base form is disposed in every case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
