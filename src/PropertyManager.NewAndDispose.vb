Partial Public Class PropertyManager
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Create and attach the sorter only after InitializeComponent. PAMlvwSummary is Nothing until
    ''' that call runs, so attaching it earlier would throw. Once ListViewItemSorter is set, the
    ''' ListView orders items through lvwColumnSorter.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Instantiate an instance of the column sorter class.
        lvwColumnSorter = New ListViewColumnSorter()

        'Assign this sorter object to the ListView control.
        PAMlvwSummary.ListViewItemSorter = lvwColumnSorter

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release the container only on an explicit Dispose. When called from the finalizer, the
        ' managed objects it holds may already be finalized.
        If disposing Then
            ' components stays Nothing when the designer adds nothing that needs the container, so
            ' it must be checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always runs, whatever the value of disposing, so the base form can free its controls and
        ' window handle.
        MyBase.Dispose(disposing)
    End Sub

End Class
