Imports System
Imports System.Linq
Imports System.Management

''' <summary>
''' Queries WMI once at construction, and the properties return those cached strings.
''' </summary>
Public Class WmiClassMan
    'windows m-i instance
    Dim osystem As New System.Management.ManagementObjectSearcher("SELECT Name,Version FROM Win32_OperatingSystem")
    Dim oComput As New System.Management.ManagementObjectSearcher("SELECT totalphysicalmemory FROM Win32_ComputerSystem")
    'windows m-i object
    Dim obj As Management.ManagementObject


    Dim g_OSNAME As String
    Dim g_OSVERSION As String
    Dim g_MEMORY As String

    Public Sub New()
        'windows m-i memory from computer instance
        For Each obj In oComput.Get
            ' The value is in bytes. If several instances came back, the last one would win.
            g_MEMORY = obj("totalphysicalmemory").ToString
        Next


        '#########################################################
        'windows m-i instances and objects enumerated here
        'the return's values are stored our globals
        For Each obj In osystem.Get
            ' For Win32_OperatingSystem, Name holds several fields separated by "|".
            g_OSNAME = obj("Name")
            g_OSVERSION = obj("Version")
        Next

        '##########################################################
        'Each GETTER subroutine streams our values to the calling form
    End Sub

    ''' <summary>
    ''' Returns the operating-system name.
    ''' </summary>
    Public ReadOnly Property OSName()
        Get
            Return g_OSNAME
        End Get
    End Property

    Public ReadOnly Property MEMORYTOTAL()
        Get
            Return g_MEMORY
        End Get
    End Property

End Class
