' Hides every new-value input (label, date picker, text box, radios and combo) in the IMP, TRN and
' DSP groups and resets the IMP radio captions; a separate helper appends alternating characters
' to the shared global StringBuilder.
Partial Public Class BulkUpdates
    Inherits System.Windows.Forms.Form

    Private Sub HideNewValueControls()
        IMPlblNewValue.Visible = False
        IMPdtpNewValue.Visible = False
        IMPtxtNewValue.Visible = False
        IMPradKeep.Visible = False
        IMPradRemove.Visible = False
        ' Captions are reset on every hide, so the IMP radios return to these texts.
        IMPradKeep.Text = "No, Keep in Inventory"
        IMPradRemove.Text = "Yes, Remove from Inventory"
        TRNlblNewValue.Visible = False
        TRNdtpNewValue.Visible = False
        TRNtxtNewValue.Visible = False
        TRNradYes.Visible = False
        TRNradNo.Visible = False
        DSPlblNewValue.Visible = False
        DSPdtpNewValue.Visible = False
        DSPtxtNewValue.Visible = False
        DSPcboNewValue.Visible = False
    End Sub

    Private Sub ShowTickTock()
        ' A builder that is empty or ends in "o" gets "O", otherwise "o", so repeated calls grow
        ' "OoOo…".
        If TowAdminGlobal.GlobalSB.ToString.EndsWith("O") Then
            TowAdminGlobal.GlobalSB.Append("o")
        Else
            TowAdminGlobal.GlobalSB.Append("O")
        End If
    End Sub

End Class
