' Stand-in for the JRO (Jet Replication Objects) COM library, which cannot be had here. The program only
' creates a JetEngine before it runs the repair tool (TowAdminGlobal.DatabaseAndRegistry.vb) and calls none of its members.
Namespace Global.JRO
    Public Class JetEngine
    End Class
End Namespace

' The interop assembly's namespace, which two files import and take nothing from.
Namespace Global.Interop.JRO
End Namespace
