' Impounds: the impound forms are made, and every data binding of their controls (the designer
' parts written for the port among them) finds its table and column in the form's typed DataSets.
Public Class ImpoundTests

    Private Shared Function Unbound(ByVal f As System.Windows.Forms.Form) As String
        Dim bad As String = ""
        Dim bc As System.Windows.Forms.BindingContext = f.BindingContext
        Dim todo As New Collections.Generic.Stack(Of System.Windows.Forms.Control)
        todo.Push(f)
        While todo.Count > 0
            Dim c As System.Windows.Forms.Control = todo.Pop()
            For Each d As System.Windows.Forms.Control In c.Controls
                todo.Push(d)
            Next
            For Each b As System.Windows.Forms.Binding In c.DataBindings
                Dim m As System.Windows.Forms.BindingManagerBase = bc(b.DataSource, b.BindingMemberInfo.BindingPath)
                If m.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True) Is Nothing Then bad &= c.Name & " -> " & b.BindingMemberInfo.BindingMember & "; "
            Next
        End While
        Return bad
    End Function

    <Fact>
    Public Sub ImpoundFormsBindToTheirDataSets()
        For Each f As System.Windows.Forms.Form In New System.Windows.Forms.Form() {New TowAdmin.IMPNewImpound1, New TowAdmin.IMPInformation,
                New TowAdmin.Notes, New TowAdmin.IMPChargesAdd, New TowAdmin.IMPChargeEdit, New TowAdmin.IPAdd, New TowAdmin.NotesAddEdit}
            Assert.Equal(f.Name & ": ", f.Name & ": " & Unbound(f))
            f.Dispose()
        Next
    End Sub

End Class
