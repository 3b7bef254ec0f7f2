' Stand-in for WMI, which Mono cannot bind (GetObject("winmgmts:...")): the one query the program sends
' (CheckWMI_PhysMemory, Win32_ComputerSystem's TotalPhysicalMemory in bytes), answered from /proc/meminfo.
Friend Module Wmi
    Friend Function GetObject(ByVal PathName As String) As Object
        Return New WmiService
    End Function
End Module

Public Class WmiService
    Public TotalPhysicalMemory As String

    Public Function ExecQuery(ByVal Query As String) As Object
        Dim kB As String = System.IO.File.ReadAllLines("/proc/meminfo").First(Function(l) l.StartsWith("MemTotal:")).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)(1)
        Return {New WmiService With {.TotalPhysicalMemory = CStr(CLng(kB) * 1024)}}
    End Function
End Class
