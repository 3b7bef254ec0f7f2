' Handles this form's events. Picking a customer refreshes the invoice list for whichever balance
' view the group box caption names. Changing the collections report type updates its description
' label, and a one-shot timer later turns off TopMost.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class BillingSoA
    Inherits System.Windows.Forms.Form

    Private Sub lvwCustomerList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCustomerList.SelectedIndexChanged

        If lvwInvoiceDetails.Enabled = True Then
            ' Selection changes also fire on deselection, when Count is 0, so nothing is reloaded
            ' then.
            If lvwCustomerList.SelectedItems.Count > 0 Then

                ' The view mode is read from the caption text, so these strings must match exactly
                ' whatever sets that caption.
                If GroupBox1.Text = "View Impound Accounts with Balances" Then
                    FilterBalanceDue_IMP(lvwCustomerList.SelectedItems(0).Text)
                    FillInvoiceListView("IMPOUND")
                ElseIf GroupBox1.Text = "View Transport Accounts with Balances" Then
                    FilterBalanceDue_TRN(lvwCustomerList.SelectedItems(0).Text)
                    FillInvoiceListView("TRANSPORT")
                Else
                    MsgBox("Please Select Impound or Transport Statement of Accounts from the View Menu", MsgBoxStyle.OkOnly, "Select Statement of Account Type")
                End If
            End If
        End If


    End Sub

    Private Sub TRNPrintBilling_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        TowAdminGlobal.SubFormLoading = True
    End Sub

    Private Sub COLcboReportType_TextChanged(sender As Object, e As EventArgs) Handles COLcboReportType.TextChanged
        ' TextChanged fires on every edit, so partially typed or unknown text falls to Case Else
        ' and clears the description.
        Select Case COLcboReportType.Text
            Case "Balance Due, Not Marked Ready"
                COLlblReportDescription.Text = "This selects all invoices that have an outstanding balance due but have not been marked as 'Ready to Send to Collections'"
            Case "Balance Due, Ready, No Submission Date"
                COLlblReportDescription.Text = "This selects all invoices that have an outstanding balance due and marked as 'Ready', but have not been sent to collections (date is not set)"
            Case "Balance Due, Already Sent to Collections"
                COLlblReportDescription.Text = "This selects all invoices that have an outstanding balance due and have been sent to collections"
            Case Else
                COLlblReportDescription.Text = ""
        End Select
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer first makes the tick act only once.
        Timer1.Stop()
        Me.TopMost = False
    End Sub
End Class
