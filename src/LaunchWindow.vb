Imports Telerik.WinControls
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Enter clicks btnClose rather than the wizard button, since the designer sets it as AcceptButton.
''' </summary>
Public Partial Class LaunchWindow
    Private Sub LaunchWindow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Turn on the loading switch
        TowAdminGlobal.SubFormLoading = True

        'Declare variables
        Dim sText As New StringBuilder

        'Build the configuration text
        sText.Insert(0, "If the Tow Administrator is already configured,")
        sText.Append(ControlChars.NewLine)
        sText.Append("please disregard this message and enjoy your program!")

        'Set the text for the option 2 label
        lblOption2.Text = sText.ToString

        'Clean up
        sText.Remove(0, sText.Length)

        'Turn off the loading switch
        TowAdminGlobal.SubFormLoading = False
    End Sub

    ''' <summary>
    ''' This window stays open until oConfig.Start() returns.
    ''' </summary>
    Private Sub btnLaunchWizard_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunchWizard.Click
        'Declare the configuration wizard object
        Dim oConfig As New ClassConfigWizard(12)

        'Start the class
        oConfig.Start()

        'Release object
        oConfig = Nothing

        'Close this window
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only this path clears HelpMinimize; launching the wizard leaves it unchanged.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Set the minimized flag
        TowAdminGlobal.HelpMinimize = False

        'Close this window
        Me.Close()
    End Sub

    ''' <summary>
    ''' SubFormLoading stays True after this window closes; only the Load handler here clears it.
    ''' </summary>
    Private Sub LaunchWindow_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        'Turn on the loading switch
        TowAdminGlobal.SubFormLoading = True
        GC.Collect()
    End Sub

    Private Sub LaunchWindow_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    End Sub
End Class
