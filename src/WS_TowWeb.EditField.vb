Partial Public Class WS_TowWeb

    ''' <summary>
    ''' EDIT mode: sends the value chosen for the field in cboField to the cloud auction
    ''' SQLTowWebAuctionID (UpdateExisting), then closes. "-" and "CANCEL" close without a change.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Select Case cboField.Text
            Case "DATE"
                TowWebField = "TW_AUCTION_AUCTION_DATE"
                TowWebNewValue = dtpValue.Value.ToString
            Case "STATUS"
                TowWebField = "TW_AUCTION_STATUS"
                TowWebNewValue = If(cboStatus.Text = "ACTIVE", "1", "0")
            Case "VIN"
                TowWebField = "TW_AUCTION_FULL_VIN"
                TowWebNewValue = txtValue.Text
            Case "MAKE"
                TowWebField = "TW_AUCTION_MAKE"
                TowWebNewValue = txtValue.Text
            Case "MODEL"
                TowWebField = "TW_AUCTION_MODEL"
                TowWebNewValue = txtValue.Text
            Case "YEAR"
                TowWebField = "TW_AUCTION_YEAR"
                TowWebNewValue = txtValue.Text
            Case Else
                Close()
                Exit Sub
        End Select
        UpdateExisting(SQLTowWebAuctionID, TowWebField, TowWebNewValue)
        Close()
    End Sub

End Class
