' Constructs the form either blank or with an invoice number, company name and amount kept in
' fields, and frees the designer components when the form is disposed.
Partial Public Class IMPPaymentsAdd
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal parInvoiceNumber As String, ByVal inputCompanyName As String, ByVal parAmount As String)
        InitializeComponent()

        Me.varCompanyName = inputCompanyName
        Me.varAmount = parAmount
        Me.varInvoiceNumber = parInvoiceNumber

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on explicit disposal, not when called from the
        ' finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
