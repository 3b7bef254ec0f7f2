' Handles the drop-address fields and the closing of this form. Leaving the drop ZIP box passes
' the drop state, ZIP and city text to UpdateState and UpdateCity with True. Leaving the drop
' state box passes city, state and ZIP to UpdateZIP with False. On closing, the form sets
' SubFormLoading and NoEvents to True, clears nineteen DS_tbl datasets, then sets both flags back
' to False, so the flags are raised only while the clears run.
Partial Public Class DSPInformation
	Inherits System.Windows.Forms.Form

	Private Sub TOWtxtDropZip_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtDropZip.Leave
		UpdateState(TOWtxtDropState.Text, TOWtxtDropZip.Text, True)
		UpdateCity(TOWtxtDropCity.Text, TOWtxtDropZip.Text, True)
	End Sub
	Private Sub TOWtxtDropState_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TOWtxtDropState.Leave
		UpdateZIP(TOWtxtDropCity.Text, TOWtxtDropState.Text, TOWtxtDropZip.Text, False)
	End Sub
	Private Sub DSPInformation_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		SubFormLoading = True

		NoEvents = True

		DS_tbl_AGENCY1.Clear() : DS_tbl_BILLING1.Clear() : DS_tbl_BILLING2.Clear() : DS_tbl_BILLING3.Clear() : DS_tbl_COMPANY_INFO1.Clear() : DS_tbl_DISPATCH1.Clear() : DS_tbl_EMPLOYEE1.Clear()
		DS_tbl_EMPLOYEE2.Clear() : DS_tbl_LINKED_FILES1.Clear() : DS_tbl_LINKED_FILES2.Clear() : DS_tbl_PROPERTY1.Clear() : DS_tbl_PROPERTY2.Clear() : DS_tbl_PROPERTY3.Clear()
		DS_tbl_RC_DATA1.Clear() : DS_tbl_REPORT_CODES1.Clear() : DS_tbl_REPORT_CODES2.Clear() : DS_tbl_REPORT_CODES3.Clear() : DS_tbl_TRUCK1.Clear() : DS_tbl_TRUCK2.Clear()

		SubFormLoading = False
		NoEvents = False
	End Sub
End Class
