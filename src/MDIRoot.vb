' Starts the application with this form as the MDI container, fixes the thread culture to en-US,
' and opens a MainWindow as its child. On load it adjusts DPI awareness, requests TLS 1.2 and may
' redirect the REST endpoint. Timer1 fades the form in using the shared counter
' TowAdminGlobal.GlobalInt.
Public Partial Class MDIRoot

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.MDIRoot)
    End Sub

    Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Dim dateNumber As New System.Globalization.CultureInfo("en-US")
        ' Set before MainWindow is built, so number and date formatting follow en-US whatever the
        ' machine locale.
        System.Threading.Thread.CurrentThread.CurrentCulture = dateNumber
        System.Threading.Thread.CurrentThread.CurrentUICulture = dateNumber

        Dim mainWindowInstance As New MainWindow()
        mainWindowInstance.MdiParent = Me
        mainWindowInstance.Show()

    End Sub

    Private Sub MDIRoot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'High DPI Usage Appearance Adj.
            TowAdminGlobal_NoObfuscate.SetProcessDpiAwareness(TowAdminGlobal_NoObfuscate._Process_DPI_Awareness.Process_DPI_Unaware)
        Catch ex As Exception
            ' Expected on Win7 and lower.
        End Try

        ' Enforce TLS 1.2
        Try
            System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12

        Catch ex As Exception
            TowAdminGlobal.AppendSB("Warning: Failed to set TLS 1.2 - " & ex.Message)
        End Try

        'Recovery Settings.
        TowAdminGlobal.SuppressEvents_InventoryUpload = False

        ' When run from either of two specific build folders, restUriAddress is pointed at a local
        ' endpoint.
        Dim sTempPath As String = CurDir().ToString()
        If sTempPath = "D:\Dev\VS2017\Projects\TowAdminWinForms_Release\bin" _
            Or sTempPath = "D:\Dev\VS2017\Projects\TowAdminWinForms\bin" Then
            TowAdminGlobal_NoObfuscate.restUriAddress = "localhost:51972"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TowAdminGlobal.GlobalBool Then
            ' Counter values outside 11..20 become 20. Opacity is (n-10)/10, so 11 gives 0.1 and
            ' 20 gives 1.0, and once the counter passes 20 the timer stops.
            If TowAdminGlobal.GlobalInt > 20 Then
                TowAdminGlobal.GlobalInt = 20
            End If
            If TowAdminGlobal.GlobalInt < 11 Then
                TowAdminGlobal.GlobalInt = 20
            End If
            Me.Opacity = (TowAdminGlobal.GlobalInt - 10) / 10
            TowAdminGlobal.GlobalInt = TowAdminGlobal.GlobalInt + 1
            If TowAdminGlobal.GlobalInt > 20 Then
                Timer1.Stop()
            End If
        End If
    End Sub
End Class
