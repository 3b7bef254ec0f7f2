Partial Public Class DSPNewImpound1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first; until it does, every control and data field below is
    ''' Nothing and any access throws.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only when disposing is True; when called from a
        ' finalizer, they may already have been finalized and must not be touched.
        If disposing Then
            ' The components container may be Nothing, so it is checked before Dispose is called
            ' on it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose must run whether or not disposing is True, so the form's window and
        ' child controls are released in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
