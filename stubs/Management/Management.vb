' Stand-in for System.Management (WMI), whose Mono version throws NotImplementedException on every
' query. It holds only the members that the program calls, and answers each WMI class that the
' program queries from this machine: /proc, /sys, /etc/os-release and the host name.

Namespace System.Management

    Public Class PropertyData
        Private ReadOnly m_Value As Object

        Friend Sub New(ByVal value As Object)
            m_Value = value
        End Sub

        Public ReadOnly Property Value() As Object
            Get
                Return m_Value
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Private ReadOnly m_Values As Dictionary(Of String, Object)

        Friend Sub New(ByVal values As Dictionary(Of String, Object))
            m_Values = values
        End Sub

        ''' <summary>
        ''' A name that is not in the dictionary throws KeyNotFoundException in this stub, where
        ''' System.Management throws ManagementException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                Return New PropertyData(m_Values(propertyName))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' One instance of a WMI class. Property names are matched without regard to case, as WMI does.
    ''' </summary>
    Public Class ManagementObject
        Private ReadOnly m_Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal name As String, ByVal value As Object)
            m_Values(name) = value
        End Sub

        ''' <summary>
        ''' A property that was never added throws KeyNotFoundException here, where
        ''' System.Management throws ManagementException for an unknown property name.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return m_Values(propertyName)
            End Get
        End Property

        Public ReadOnly Property Properties() As PropertyDataCollection
            Get
                Return New PropertyDataCollection(m_Values)
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly m_Objects As List(Of ManagementObject)

        Friend Sub New(ByVal objects As List(Of ManagementObject))
            m_Objects = objects
        End Sub

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(m_Objects)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Class ManagementObjectEnumerator
            Implements IEnumerator

            Private ReadOnly m_Objects As List(Of ManagementObject)
            Private m_Index As Integer = -1

            Friend Sub New(ByVal objects As List(Of ManagementObject))
                m_Objects = objects
            End Sub

            Public ReadOnly Property Current() As ManagementObject
                Get
                    If m_Index < 0 OrElse m_Index >= m_Objects.Count Then Return Nothing
                    Return m_Objects(m_Index)
                End Get
            End Property

            Private ReadOnly Property Current1() As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                If m_Index < m_Objects.Count Then m_Index += 1
                Return m_Index < m_Objects.Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                m_Index = -1
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Runs a WQL "SELECT ... FROM Class" query; the class after FROM decides the instances.
    ''' </summary>
    Public Class ManagementObjectSearcher
        Private ReadOnly m_ClassName As String

        ''' <summary>
        ''' Only the word after FROM is kept in this stub: the selected properties and any WHERE
        ''' clause are ignored, so every instance of the class is returned, unlike
        ''' System.Management, which filters by the query.
        ''' </summary>
        Public Sub New(ByVal queryString As String)
            Dim words As String() = queryString.Split(New Char() {" "c, ","c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = 0 To words.Length - 2
                If String.Equals(words(i), "FROM", StringComparison.OrdinalIgnoreCase) Then m_ClassName = words(i + 1)
            Next
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection(Machine.Instances(m_ClassName))
        End Function
    End Class

    Public Class ManagementClass
        Private ReadOnly m_ClassName As String

        ''' <summary>
        ''' The whole path is taken as the class name in this stub, so a path with a namespace, such
        ''' as root\cimv2:Win32_BIOS, matches no case in Instances and throws, where
        ''' System.Management accepts it.
        ''' </summary>
        Public Sub New(ByVal path As String)
            m_ClassName = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection(Machine.Instances(m_ClassName))
        End Function
    End Class

    ''' <summary>
    ''' Builds the instances of each served class from this machine's files.
    ''' </summary>
    Friend Module Machine

        Friend Function Instances(ByVal className As String) As List(Of ManagementObject)
            Select Case If(className, "").ToLowerInvariant()
                Case "win32_operatingsystem" : Return OperatingSystem()
                ' Only TotalPhysicalMemory is set in this stub, so reading any other
                ' Win32_ComputerSystem property throws, where Windows fills in many more.
                Case "win32_computersystem" : Return One("TotalPhysicalMemory", MemInfo("MemTotal"))
                ' This stub gives one instance holding all of MemTotal with MemoryType 0, where
                ' Windows gives one instance per installed memory module.
                Case "win32_physicalmemory" : Return One("Capacity", MemInfo("MemTotal"), "MemoryType", CUShort(0))
                Case "win32_processor" : Return Processor()
                Case "win32_motherboarddevice" : Return Motherboard()
                Case "win32_bios" : Return Bios()
                Case "win32_share" : Return Shares()
                Case "win32_cdromdrive" : Return CdRoms()
                Case "win32_diskdrive" : Return Disks()
            End Select
            Throw New ManagementException("Invalid class " & className)
        End Function

        Private Function One(ByVal ParamArray pairs As Object()) As List(Of ManagementObject)
            Dim mo As New ManagementObject()
            For i As Integer = 0 To pairs.Length - 2 Step 2
                mo.Add(CStr(pairs(i)), pairs(i + 1))
            Next
            Return New List(Of ManagementObject) From {mo}
        End Function

        Friend Function ReadText(ByVal path As String, Optional ByVal fallback As String = "") As String
            Try
                Return File.ReadAllText(path).Trim()
            Catch ex As Exception
                Return fallback
            End Try
        End Function

        ''' <summary>
        ''' A /proc/meminfo line in bytes, e.g. "MemTotal: 16384 kB" gives 16777216.
        ''' </summary>
        Friend Function MemInfo(ByVal key As String) As ULong
            For Each line As String In File.ReadAllLines("/proc/meminfo")
                If line.StartsWith(key & ":") Then
                    Return CULng(line.Substring(key.Length + 1).Replace("kB", "").Trim()) * 1024UL
                End If
            Next
            Return 0
        End Function

        Private Function OsRelease(ByVal key As String) As String
            For Each line As String In File.ReadAllLines("/etc/os-release")
                If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1).Trim(""""c)
            Next
            Return "Linux"
        End Function

        Private Function OperatingSystem() As List(Of ManagementObject)
            ' Name is "caption|system folder|boot partition", as WMI gives it.
            Dim root As String = ReadText("/proc/cmdline")
            root = root.Split(" "c).FirstOrDefault(Function(w) w.StartsWith("root="))
            Return One("Name", OsRelease("PRETTY_NAME") & "|/|" & If(root Is Nothing, "", root.Substring(5)),
                       "Caption", OsRelease("PRETTY_NAME"),
                       "Version", ReadText("/proc/sys/kernel/osrelease"),
                       "TotalVirtualMemorySize", (MemInfo("MemTotal") + MemInfo("SwapTotal")) \ 1024UL,
                       "FreeVirtualMemory", (MemInfo("MemAvailable") + MemInfo("SwapFree")) \ 1024UL)
        End Function

        ''' <summary>
        ''' The first processor's "key : value" lines of /proc/cpuinfo.
        ''' </summary>
        Private Function CpuInfo() As Dictionary(Of String, String)
            Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                Dim colon As Integer = line.IndexOf(":"c)
                If colon < 0 Then Continue For
                Dim key As String = line.Substring(0, colon).Trim()
                If Not fields.ContainsKey(key) Then fields(key) = line.Substring(colon + 1).Trim()
            Next
            Return fields
        End Function

        Private Function Field(ByVal fields As Dictionary(Of String, String), ByVal ParamArray keys As String()) As String
            For Each key As String In keys
                If fields.ContainsKey(key) AndAlso fields(key) <> "" Then Return fields(key)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' A kHz figure from /sys in MHz, or the "cpu MHz" line, or 0.
        ''' </summary>
        Private Function ClockMHz(ByVal sysFile As String, ByVal fields As Dictionary(Of String, String)) As UInteger
            Dim khz As String = ReadText("/sys/devices/system/cpu/cpu0/cpufreq/" & sysFile)
            If khz <> "" Then Return CUInt(CULng(khz) \ 1000UL)
            Dim mhz As String = Field(fields, "cpu MHz")
            If mhz IsNot Nothing Then Return CUInt(Math.Round(Double.Parse(mhz, Globalization.CultureInfo.InvariantCulture)))
            Return 0
        End Function

        Private Function Processor() As List(Of ManagementObject)
            Dim fields As Dictionary(Of String, String) = CpuInfo()
            Dim arch As String = Runtime.InteropServices.RuntimeInformation.OSArchitecture.ToString()
            Dim caption As String
            If fields.ContainsKey("cpu family") Then
                caption = arch & " Family " & fields("cpu family") & " Model " & Field(fields, "model") & " Stepping " & Field(fields, "stepping")
            Else
                caption = arch & " Implementer " & Field(fields, "CPU implementer") & " Part " & Field(fields, "CPU part") & " Variant " & Field(fields, "CPU variant")
            End If
            ' Arm's /proc/cpuinfo has no "model name" line; the device tree model or the caption stand in.
            Dim name As String = If(Field(fields, "model name", "Processor", "Hardware"), ReadText("/proc/device-tree/model").TrimEnd(ControlChars.NullChar))
            If name = "" Then name = caption
            Dim l2 As String = ReadText("/sys/devices/system/cpu/cpu0/cache/index2/size", Field(fields, "cache size"))
            Dim l2Kb As UInteger = 0
            If l2 IsNot Nothing AndAlso l2 <> "" Then
                l2Kb = CUInt(Val(l2))
                If l2.EndsWith("M") Then l2Kb *= 1024UI
            End If
            ' This stub always returns a single processor named CPU0 with a fixed ProcessorType,
            ' UpgradeMethod and Status and an empty SocketDesignation, where Windows gives one
            ' instance per socket with values from the firmware.
            Return One("Caption", caption, "Description", caption, "Name", name,
                       "DeviceID", "CPU0", "Manufacturer", If(Field(fields, "vendor_id", "CPU implementer"), ""),
                       "MaxClockSpeed", ClockMHz("cpuinfo_max_freq", fields),
                       "CurrentClockSpeed", ClockMHz("scaling_cur_freq", fields),
                       "L2CacheSize", l2Kb, "L2CacheSpeed", Nothing, "CurrentVoltage", Nothing,
                       "ProcessorType", CUShort(3), "SocketDesignation", "", "Status", "OK", "UpgradeMethod", CUShort(2))
        End Function

        Private Function Dmi(ByVal name As String) As String
            Return ReadText("/sys/class/dmi/id/" & name, "Unknown")
        End Function

        Private Function Motherboard() As List(Of ManagementObject)
            Return One("Caption", "Motherboard " & Dmi("board_vendor") & " " & Dmi("board_name"),
                       "PrimaryBusType", If(Directory.Exists("/sys/bus/pci/devices"), "PCI", "Unknown"),
                       "SecondaryBusType", If(Directory.Exists("/sys/bus/usb/devices"), "USB", "Unknown"),
                       "SystemName", Environment.MachineName)
        End Function

        Private Function Bios() As List(Of ManagementObject)
            Dim name As String = Dmi("bios_vendor") & " " & Dmi("bios_version") & " " & Dmi("bios_date")
            Return One("Caption", name, "Description", name, "Name", name, "Manufacturer", Dmi("bios_vendor"),
                       "SerialNumber", Dmi("product_serial"), "Status", "OK", "Version", Dmi("bios_version"))
        End Function

        ''' <summary>
        ''' The folders that /etc/exports (NFS) and smb.conf (Samba) share.
        ''' </summary>
        Private Function Shares() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each line As String In ReadText("/etc/exports").Split(ControlChars.Lf)
                line = line.Trim()
                If line <> "" AndAlso Not line.StartsWith("#") Then result.AddRange(One("Name", line.Split(" "c, ControlChars.Tab)(0)))
            Next
            For Each line As String In ReadText("/etc/samba/smb.conf").Split(ControlChars.Lf)
                line = line.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") AndAlso line <> "[global]" Then result.AddRange(One("Name", line.Trim("["c, "]"c)))
            Next
            Return result
        End Function

        Private Function CdRoms() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each block As String In Directory.GetDirectories("/sys/block", "sr*")
                Dim dev As String = Path.GetFileName(block)
                Dim caps As New List(Of UShort) From {3, 7}
                If ReadText("/sys/block/" & dev & "/device/type") = "5" AndAlso ReadText("/sys/block/" & dev & "/ro") = "0" Then caps.Add(4)
                result.AddRange(One("Name", "/dev/" & dev, "Status", "OK", "MediaLoaded", ReadText(block & "/size", "0") <> "0",
                                    "Capabilities", caps.ToArray(), "MaximumComponentLength", 255UI))
            Next
            Return result
        End Function

        Private Function Disks() As List(Of ManagementObject)
            Dim result As New List(Of ManagementObject)
            For Each block As String In Directory.GetDirectories("/sys/block")
                Dim dev As String = Path.GetFileName(block)
                If Not Directory.Exists(block & "/device") OrElse dev.StartsWith("sr") Then Continue For
                Dim iface As String = "SCSI"
                If dev.StartsWith("hd") Then iface = "IDE"
                If ReadText(block & "/removable") = "1" Then iface = "USB"
                result.AddRange(One("InterfaceType", iface,
                                    "BytesPerSector", CUInt(Val(ReadText(block & "/queue/logical_block_size", "512"))),
                                    "Size", CULng(Val(ReadText(block & "/size", "0"))) * 512UL,
                                    "Partitions", CUInt(Directory.GetDirectories(block, dev & "*").Length),
                                    "Manufacturer", ReadText(block & "/device/vendor", "(Standard disk drives)")))
            Next
            Return result
        End Function

    End Module

    Public Class ManagementException
        Inherits SystemException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
