Partial Public Class IMPInformation
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        ' These are set after InitializeComponent, so they start False whatever any handler run
        ' during designer setup may have assigned. Moving them above the call would let such a
        ' handler override them.
        lclShowStorage = False
        lclShowBilling = False
        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is False when the finalizer calls this, and other managed objects must not be
        ' touched then, so the component list is only freed on an explicit Dispose.
        If disposing Then
            ' The components container is null when the designer created no components that need
            ' it.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always called, in both cases, so the base form still releases its own window handle and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
