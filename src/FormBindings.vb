''' <summary>
''' Under Mono a bound text box whose text is empty cannot be parsed back into a number, date or
''' yes/no column (.NET stores DBNull there): validation fails, the box keeps its value unsaved
''' and the form cannot be closed. EmptyTextAsNull gives every such binding of a form the .NET
''' behaviour; a form calls it in its Load.
''' </summary>
Friend Module FormBindings

    Friend Sub EmptyTextAsNull(ByVal parControl As System.Windows.Forms.Control)
        For Each ctl As System.Windows.Forms.Control In parControl.Controls
            For Each b As System.Windows.Forms.Binding In ctl.DataBindings
                RemoveHandler b.Parse, AddressOf ParseEmptyText
                AddHandler b.Parse, AddressOf ParseEmptyText
            Next
            EmptyTextAsNull(ctl)
        Next
    End Sub

    Private Sub ParseEmptyText(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        If TypeOf e.Value Is String AndAlso CStr(e.Value) = "" AndAlso e.DesiredType IsNot GetType(String) Then
            e.Value = System.DBNull.Value
        End If
    End Sub

End Module
