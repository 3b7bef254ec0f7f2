''' <summary>
''' The wizard's first page (shown by ClassConfigWizard). Next runs the steps in order; each step
''' sets ShowNext when it closes to go on, and clears it when cancelled, which ends the wizard.
''' ConfigWizFinal ends it and turns the wizard off at start-up.
''' </summary>
Public Partial Class ConfigWizIntro

    Private Sub ConfigWizIntro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ForceConfigWiz = True Then btnCancelAll.Enabled = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Hide()
        ShowNext = True
        For Each StepType As System.Type In New System.Type() {GetType(ConfigWiz3), GetType(ConfigWiz4), GetType(ConfigWiz6), GetType(ConfigWiz8), GetType(ConfigWiz9), GetType(ConfigWizFinal)}
            If ShowNext = False Then Exit For
            ShowNext = False
            Using StepForm As System.Windows.Forms.Form = CType(System.Activator.CreateInstance(StepType), System.Windows.Forms.Form)
                StepForm.ShowDialog()
            End Using
        Next
        Me.Close()
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelAll.Click
        ShowNext = False
        Me.Close()
    End Sub

End Class
