Imports System.Data.OleDb
Partial Public Class TRNInformation
    Inherits System.Windows.Forms.Form

#Region "Dimmed Open Form"

    ''' <summary>
    ''' Runs InitializeComponent first so every control and adapter exists before any field is set;
    ''' lclShowBilling then starts False on each new instance.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        lclShowBilling = False
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. On the finalizer path other managed
        ' objects may already be finalized, so the component list is left alone.
        If disposing Then
            ' The components container stays Nothing when the designer adds nothing that needs it,
            ' so this check stops a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base Form always releases its window
        ' handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
