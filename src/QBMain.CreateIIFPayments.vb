' Builds the payments section of an IIF text export: a tab-separated header naming the TRNS and
' SPL columns, followed by payment rows. The payment list view is scanned twice, once for rows
' tagged "I" and once for rows tagged "T". Each scan builds SQL IN lists of payment IDs and quoted
' invoice numbers, which feed the Load_ routines that fill the impound and transport data sets.
' For each kind whose payment table ends up with rows, the text from IMPPayments or TRNPayments is
' appended.
Imports System.Globalization
Imports System.Text

Partial Public Class QBMain
    Inherits System.Windows.Forms.Form

#Region "Quickbooks Invoice Functions"

#Region "Payments"
    ''' <summary>
    ''' Returns the whole section as one string. TrnsID is taken ByRef, so any value assigned to it
    ''' during the call is seen by the caller.
    ''' </summary>
    Private Function CreateIIFPayments(ByRef TrnsID As Integer) As String

        AppendSB("Writing receive payment information...")


        Dim iffPayments As New StringBuilder
        Dim PMTLooper As Integer
        Dim PMTlvwListCount As Integer
        Dim PMTIFromLoop As String
        Dim PMTInvFromLoop As String
        Dim PMTCriteria As String
        Dim PMTInvCriteria As String
        Dim PMTPaymentID As Long
        ' Both flags start False and stay False when the list view is empty, because they are only
        ' reassigned inside the non-empty branches.
        Dim HAVEIMPOUNDPayments As Boolean = False
        Dim HAVETRANSPORTPayments As Boolean = False
        PMTLooper = 0

        'create payment header
        iffPayments.Insert(0, (ControlChars.CrLf))
        ' Inserting CrLf at position 0 of the empty builder makes the section start on a fresh
        ' line, ahead of the !TRNS and !SPL column-name rows.
        iffPayments.Append("!TRNS")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("TRNSID")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("TRNSTYPE")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("DATE")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("ACCNT")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("NAME")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("AMOUNT")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("DOCNUM")
        iffPayments.Append(ControlChars.CrLf)
        iffPayments.Append("!SPL")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("SPLID")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("TRNSTYPE")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("DATE")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("ACCNT")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("NAME")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("AMOUNT")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("DOCNUM")
        iffPayments.Append(ControlChars.Tab)
        iffPayments.Append("PAID")
        iffPayments.Append(ControlChars.CrLf)
        ' No line break follows !ENDTRNS, so the appended payment text continues directly after
        ' it.
        iffPayments.Append("!ENDTRNS")

        'BEGIN IMPOUND PAYMENTS======================================================================
        iffPayments.Append(IMPPayments(TrnsID))

        'BEGIN TRANSPORT PAYMENTS=======================================================================
        iffPayments.Append(TRNPayments(TrnsID))

        'BEGIN IMPOUND-TRANSPORT PAYMENTS
        'Create Payment List-----------------------------------------------------------------------------------
        AppendSB("Creating impound payment list...")
        PMTCriteria = ""
        PMTInvCriteria = ""
        PMTLooper = 0
        PMTlvwListCount = PMTlvwInvoiceList.Items.Count
        If PMTlvwListCount > 0 Then
            While PMTLooper < PMTlvwListCount
                ' The second column must be exactly "I" (case-sensitive) for the row to count as
                ' an impound payment.
                If PMTlvwInvoiceList.Items(PMTLooper).SubItems(1).Text.ToString = "I" Then
                    ' The first column is parsed as an invariant-culture integer. For rows
                    ' ("12","I","A-1") and ("x","I","O'B"), PMTCriteria becomes "12" and
                    ' PMTInvCriteria becomes "'A-1', 'O''B'". An unparsable ID is dropped, but its
                    ' invoice number is still added.
                    If Long.TryParse(PMTlvwInvoiceList.Items(PMTLooper).Text.ToString.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, PMTPaymentID) Then
                        If PMTCriteria <> "" Then PMTCriteria = PMTCriteria & ", "
                        PMTCriteria = PMTCriteria & PMTPaymentID.ToString(CultureInfo.InvariantCulture)
                    End If
                    If PMTInvCriteria <> "" Then PMTInvCriteria = PMTInvCriteria & ", "
                    ' Doubling single quotes keeps an invoice number such as O'B inside its SQL
                    ' string literal.
                    PMTInvCriteria = PMTInvCriteria & "'" & PMTlvwInvoiceList.Items(PMTLooper).SubItems(2).Text.ToString.Replace("'", "''") & "'"
                End If
                PMTLooper = PMTLooper + 1
            End While

            ' Clearing first means the count check below reflects only this run's load. If no IDs
            ' parse, the table stays empty.
            DS_tbl_PAYMENTS_IMPOUND1.Clear()

            ' The WHERE clause is built only when at least one ID parsed, so an empty IN list is
            ' never produced.
            If PMTCriteria <> "" Then
                PMTIFromLoop = " WHERE PAYMENT_ID IN (" & PMTCriteria & ")"
                Load_tbl_PAYMENTS_IMPOUND(PMTIFromLoop)

            End If

            If PMTInvCriteria <> "" Then
                PMTInvFromLoop = " WHERE INVOICE_NUMBER IN (" & PMTInvCriteria & ")"
                Load_qry_IMPOUND_INFO(PMTInvFromLoop)

            End If

            ' The binding manager's count for the table equals the number of payment rows just
            ' loaded.
            If BindingContext(DS_tbl_PAYMENTS_IMPOUND1, "tbl_PAYMENTS_IMPOUND").Count > 0 Then
                HAVEIMPOUNDPayments = True
            Else
                HAVEIMPOUNDPayments = False
            End If
        End If

        'Create Transport List
        AppendSB("Creating transport payment list...")
        PMTCriteria = ""
        PMTInvCriteria = ""
        PMTLooper = 0
        PMTlvwListCount = PMTlvwInvoiceList.Items.Count
        If PMTlvwListCount > 0 Then
            While PMTLooper < PMTlvwListCount
                ' Same pass as the impound scan, but it matches rows tagged "T" and feeds the
                ' transport loaders.
                If PMTlvwInvoiceList.Items(PMTLooper).SubItems(1).Text.ToString = "T" Then
                    If Long.TryParse(PMTlvwInvoiceList.Items(PMTLooper).Text.ToString.Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, PMTPaymentID) Then
                        If PMTCriteria <> "" Then PMTCriteria = PMTCriteria & ", "
                        PMTCriteria = PMTCriteria & PMTPaymentID.ToString(CultureInfo.InvariantCulture)
                    End If
                    If PMTInvCriteria <> "" Then PMTInvCriteria = PMTInvCriteria & ", "
                    PMTInvCriteria = PMTInvCriteria & "'" & PMTlvwInvoiceList.Items(PMTLooper).SubItems(2).Text.ToString.Replace("'", "''") & "'"
                End If
                PMTLooper = PMTLooper + 1
            End While

            ' Cleared for the same reason as the impound table, so stale rows cannot set the
            ' transport flag.
            DS_tbl_PAYMENTS_TRANSPORT1.Clear()

            If PMTCriteria <> "" Then
                PMTIFromLoop = " WHERE PAYMENT_ID IN (" & PMTCriteria & ")"
                Load_tbl_PAYMENTS_TRANSPORT(PMTIFromLoop)
            End If

            If PMTInvCriteria <> "" Then
                PMTInvFromLoop = " WHERE INVOICE_NUMBER IN (" & PMTInvCriteria & ")"
                Load_qry_TRANSPORT_INFO(PMTInvFromLoop)
            End If

            ' The flag is True only when the transport payment IDs matched at least one row.
            If BindingContext(DS_tbl_PAYMENTS_TRANSPORT1, "tbl_PAYMENTS_TRANSPORT").Count > 0 Then
                HAVETRANSPORTPayments = True
            Else
                HAVETRANSPORTPayments = False
            End If

        End If

        ' Impound text always precedes transport text in the output.
        If HAVEIMPOUNDPayments = True Then
            iffPayments.Append(IMPPayments(TrnsID))
        End If

        If HAVETRANSPORTPayments = True Then
            iffPayments.Append(TRNPayments(TrnsID))
        End If

        ' The result always contains the header rows, even when neither payment kind was found.
        Return iffPayments.ToString

    End Function
#End Region
#End Region

End Class
