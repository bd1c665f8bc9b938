Imports System.Management

''' <summary>
''' System figures for the display: the page file (total and free, in KB), the processor's name and
''' the system's name and version, read from WMI when asked.
''' </summary>
Public Class cSystemInfo

    Private Function Query(ByVal WmiClass As String, ByVal PropertyName As String) As Object
        Dim obj As ManagementObject
        For Each obj In New ManagementObjectSearcher("SELECT " & PropertyName & " FROM " & WmiClass).Get()
            Return obj(PropertyName)
        Next
        Return Nothing
    End Function

    Public ReadOnly Property VirtualMemoryTotal() As Double
        Get
            Return Query("Win32_OperatingSystem", "TotalVirtualMemorySize")
        End Get
    End Property

    Public ReadOnly Property VirtualMemoryFree() As Double
        Get
            Return Query("Win32_OperatingSystem", "FreeVirtualMemory")
        End Get
    End Property

    Public ReadOnly Property CPUVersion() As String
        Get
            Return Query("Win32_Processor", "Name")
        End Get
    End Property

    Public ReadOnly Property WinName() As String
        Get
            Return Query("Win32_OperatingSystem", "Caption")
        End Get
    End Property

    Public ReadOnly Property WinVersion() As String
        Get
            Return Query("Win32_OperatingSystem", "Version")
        End Get
    End Property

End Class
