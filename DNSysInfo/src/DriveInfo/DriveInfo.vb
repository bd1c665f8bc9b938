Namespace DriveInfo
''' <summary>
''' Holds one CDrive per logical drive. The list is filled once in the constructor and never
''' refreshed, so drives added or removed later are not reflected.
''' </summary>
Public Class CDriveInfo
    'This is the class for storing the information on
    'many drives, a collection of individual drives

    'The list of drives
    Private m_colDrives As New ArrayList

    'Declare the function used for accessing drive info
    Private Declare Function GetDriveType Lib "kernel32" _
    Alias "GetDriveType" (ByVal Path As String) As Integer

    'Declare the function used for getting the volume info
    Private Declare Function GetVolumeInformation Lib _
    "kernel32.dll" Alias "GetVolumeInformation" ( _
        ByVal RootPathName As String, _
        ByVal VolNameBuffer As System.Text.StringBuilder, _
        ByVal VolumeSize As Integer, _
        ByRef VolumeSerialNumber As Integer, _
    ByRef maxComponentLength As Integer, _
       ByVal FileSysFlags As Integer, _
    ByVal FileSystemName As System.Text.StringBuilder, _
        ByVal FileSystemNameSize As Integer) As Boolean

    'Declare the function used for getting the free/total space
    Private Declare Function GetDiskFreeSpaceEx Lib "kernel32" _
    Alias "GetDiskFreeSpaceEx" (ByVal Path As String, _
         ByRef Available As Long, ByRef Capacity As Long, _
        ByRef Free As Long) As Boolean

    ''' <summary>
    ''' Every drive is queried here, so building this object waits on each drive in turn, including
    ''' slow removable or network drives.
    ''' </summary>
    Sub New()
        'This creates a new drinfo class by
        'filling the collection of drives with
        'the information of all drives currently
        'on the system

        Dim oDrive As CDrive
        Dim sDrives() As String

        Dim iCount As Integer

        'Setup an array of drives
        sDrives = Me.EnumDrives

        'Loop the drives and get their settings,
        'then add them to the collection
        For iCount = 0 To sDrives.GetUpperBound(0)
            ' The collection keeps the same order as the array from GetLogicalDrives.
            oDrive = GetDriveInfo(sDrives(iCount))
            m_colDrives.Add(oDrive)
        Next iCount
    End Sub

    ''' <summary>
    ''' Each entry is a root path such as "C:\". GetDriveInfo passes it unchanged to the kernel32
    ''' calls.
    ''' </summary>
    Public Shared Function EnumDrives() As String()
        Return System.IO.Directory.GetLogicalDrives
    End Function

    ''' <summary>
    ''' Callers get the internal list itself, not a copy, so Add or Remove on it changes this
    ''' object's contents.
    ''' </summary>
    Public ReadOnly Property Drives() As ArrayList
        'This returns the collection of drives
        'on the system if asked to
        Get
            Return m_colDrives
        End Get
        'No setting of a property is legal
    End Property

    ''' <summary>
    ''' The same string is used for DirectoryInfo.Exists and for all three API calls, so it must be
    ''' a root path in the form EnumDrives returns.
    ''' </summary>
    Public Shared Function GetDriveInfo( _
    ByVal DriveLetter As String) As CDrive
        'This returns an instance of a CDrive class
        'filled with the drive information
        'for the indicated drive

        Dim dinfo As System.IO.DirectoryInfo
        ' The raw API value is passed to CDrive as eDriveTypes unchecked, so values with no name
        ' in the enum are kept as plain numbers.
        Dim iType As Integer
        Dim iStatus As Integer
        Dim bStatus As Boolean

        ' The serial is kept as a signed 32-bit value and passed on as its decimal text.
        Dim iSerialNumber As Integer
        Dim iMaxPath As Integer
        Dim iFlags As Integer
        ' lFree receives the third output of GetDiskFreeSpaceEx, and that is what FreeSpace
        ' reports.
        Dim lAvailable, lFree, lCapacity As Long

        ' Each variable gets its own StringBuilder. Its Capacity is passed as the buffer size so
        ' the API is told how much it may write.
        Dim sVolName, sFSName As New System.Text.StringBuilder(261)

        'Create a new Directory Info object
        'for the drive.  This is CRITICAL to code
        'say that in BOLD!!!!

        '******************************************
        'MUST DO THIS ON WHATEVER YOU PASS IT!!!!!!
        '******************************************

        dinfo = New System.IO.DirectoryInfo(DriveLetter)

        'We will always get the drive type
        iType = GetDriveType(DriveLetter)

        ' When the root cannot be read, such as a drive with no media, only the letter is recorded
        ' and the volume and space calls are skipped.
        If dinfo.Exists Then
            'This is a real drive, get the volume name,
            'file system name, and serial number.

            'This requires an API call

            'Get the volume info
            bStatus = GetVolumeInformation(DriveLetter, _
                       sVolName, sVolName.Capacity, iSerialNumber, _
                       iMaxPath, iFlags, _
                       sFSName, sFSName.Capacity)

            If bStatus = False Then
                iStatus = Runtime.InteropServices.Marshal.GetLastWin32Error
            End If

            'Get the free space and the total space
            bStatus = GetDiskFreeSpaceEx(DriveLetter, _
                       lAvailable, lCapacity, lFree)

            ' A failed call does not stop the CDrive below from being built from whatever values
            ' the outputs hold.
            If bStatus = False Then
                iStatus = Runtime.InteropServices.Marshal.GetLastWin32Error
            End If

            'Create a new drive class filled in
            'with all the data we need for the 
            'particular drive

            GetDriveInfo = New CDrive(DriveLetter, _
                            sVolName.ToString, iSerialNumber.ToString, _
                            sFSName.ToString, iType, lCapacity, lFree)
        Else
            'We do not have a real drive at the
            'location, only return the drive
            'type and letter

            'Create a new drive class filled in
            'with all the data we need for the 
            'particular drive

            GetDriveInfo = New CDrive(DriveLetter, iType)
        End If


    End Function

End Class
''' <summary>
''' All fields are set only by the constructors. Every property is read-only.
''' </summary>
Public Class CDrive

    'This is the class for reading
    'and storing the information off
    'of different drives

    Private m_sDriveType As eDriveTypes
    Private m_sLabel As String = ""
    Private m_sSerialNumber As String = ""
    Private m_sFileSystem As String = ""
    Private m_sDriveLetter As String = ""
    Private m_dCapacity As enSpace = Nothing
    Private m_dFreeSpace As enSpace = Nothing

    ''' <summary>
    ''' Number holds raw bytes. Text holds the same value formatted once by ConvertFreeBytes.
    ''' </summary>
    Public Structure enSpace
        Public Number As Double
        Public Text As String
    End Structure

    ''' <summary>
    ''' Values with no name here, such as 0, can still be stored, because GetDriveInfo does not
    ''' check them.
    ''' </summary>
    Public Enum eDriveTypes
        No_Root = 1
        Removable = 2
        Fixed = 3
        Remote = 4
        CDRom = 5
    End Enum
    'These are the drive types that may come back
    'from the GetDriveType API call

    'This goes into the readniess of things
    'Because what is returned to us depends on the
    'type of drive and the response of the drive

    'First some helper routines
    Private Function ConvertFreeBytes(ByVal Value As Double) As String
        'This converts the value passed(presumbly in bytes)
        'into a string with the proper identification, Converts
        'to KB, then MB, GB and TB as needed for display

        Dim sValue As String = ""
        ' 1024^4 bytes per TB. The lower thresholds divide it down: 1073741824 for GB and 1048576
        ' for MB.
        Dim dValue As Double = 1099511627776.0

        Dim iThousand As Double = 1024

        'We will go from high TB first, then
        'GB, then MB then KB

        If Value >= dValue Then
            'It's a TB

            Value = Value / dValue
            ' Rounded to two places. ToString uses the current culture's decimal separator.
            Value = Math.Round(Value, 2)
            Return Value.ToString & " TB"

        ElseIf Value >= dValue / iThousand And _
                                    Value < dValue Then
            'It's a GB

            Value = Value / (dValue / iThousand)
            ' For example, 1610612736 / 1073741824 = 1.5, which gives "1.5 GB".
            Value = Math.Round(Value, 2)
            Return Value.ToString & " GB"

        ElseIf Value >= dValue / Math.Pow(iThousand, 2) _
                    And Value < dValue / iThousand Then
            'It's a MB

            Value = Value / (dValue / Math.Pow(iThousand, _
                                                         2))
            Value = Math.Round(Value, 2)
            Return Value.ToString & " MB"

        ElseIf Value >= iThousand And _
                Value < dValue / Math.Pow(iThousand, 2) Then
            'it's a KB

            Value = Value / (iThousand)
            Value = Math.Round(Value, 2)
            ' For example, 1536 / 1024 = 1.5, which gives "1.5 KB".
            Return Value.ToString & " KB"

        ElseIf Value < iThousand Then
            'It's bytes

            Value = Math.Round(Value, 2)
            ' The not-present constructor passes 0, which ends here as "0 bytes".
            Return Value.ToString & " bytes"
        End If

    End Function


    'Read Only properties

    Public ReadOnly Property DriveLetter() As String
        '(This is a read only property, so only a Get is 
        'administered

        'Get the drive letter, format is C:

        Get
            Return m_sDriveLetter

        End Get

    End Property

    Public ReadOnly Property DriveType() As eDriveTypes
        'Get the drive type for this drive

        Get
            Return m_sDriveType

        End Get

    End Property

    Public ReadOnly Property Label() As String
        'Get the volume label for this drive

        Get
            Return m_sLabel

        End Get

    End Property

    Public ReadOnly Property SerialNumber() As String
        'Get the serial number for this drive

        Get
            Return m_sSerialNumber

        End Get

    End Property

    Public ReadOnly Property FileSystem() As String
        'Get the file system for this drive

        Get
            Return m_sFileSystem

        End Get

    End Property

    Public ReadOnly Property TotalSpace() As enSpace
        'Get the total drive space for this drive

        Get
            Return m_dCapacity

        End Get

    End Property


    Public ReadOnly Property FreeSpace() As enSpace
        'Get the free drive space for this drive

        Get
            Return m_dFreeSpace

        End Get

    End Property

    'Methods are added to each property to allow the
    'screen to ask for either text representations
    'or  number representations.  This is for maximum
    'flexibility

    'New constructors.

    Public Sub New(ByVal Letter As String, ByVal sLabel As String, _
    ByVal sSerialNumber As String, ByVal sFileSystem As String, _
    ByVal sDriveType As eDriveTypes, ByVal dCapacity As Double, _
    ByVal dFreeSpace As Double)
        'Create a new instance of the drive class
        'with the desired data:
        'This is the version of this procedure for when
        'the drive is present, in other words, if the heck
        'is it a CDROM drive be in a CDROM or not??!!

        'This is critical, as when a thing like this
        'happens we do not want to throw an error, as then
        'we simply don't populate everything properly!!

        m_sDriveLetter = Letter
        m_sLabel = sLabel
        m_sSerialNumber = sSerialNumber
        m_sFileSystem = sFileSystem
        ' The text form is computed once here and is not updated if the drive's space changes.
        m_dCapacity.Number = dCapacity
        m_dCapacity.Text = Me.ConvertFreeBytes(dCapacity)
        m_dFreeSpace.Number = dFreeSpace
        m_dFreeSpace.Text = Me.ConvertFreeBytes(dFreeSpace)
        m_sDriveType = sDriveType
    End Sub

    ''' <summary>
    ''' Serial number and file system stay empty. DriveType is the queried type, or 0, which has no
    ''' name in eDriveTypes, when none is given.
    ''' </summary>
    Public Sub New(ByVal Letter As String, Optional ByVal sDriveType As eDriveTypes = 0)
        'Create a new instance of the drive class
        'with the desired data
        'This is the version of this procedure for when
        'the drive is NOT present, in other words, if the heck
        'is it a CDROM drive not be in a CDROM or not??!!

        'This is the msot important drive information
        'we can get
        m_sDriveLetter = Letter
        m_sLabel = "Drive is not present"
        m_dCapacity.Number = 0
        m_dCapacity.Text = Me.ConvertFreeBytes(0)
        m_dFreeSpace.Number = 0
        m_dFreeSpace.Text = Me.ConvertFreeBytes(0)
        m_sDriveType = sDriveType

    End Sub

End Class
End Namespace
