' Declares entry points of the native GetDiskSerial.dll library for reading drive count, letters,
' sizes, serial numbers and geometry by drive index. Every member is a shared Declare with ANSI
' string marshaling, and the class holds no state. GetDriveInfo fills a DiskInfo structure in one
' call, while the other functions each return a single field.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices

Public NotInheritable Class DiskSerialNative

#Region " Structures "

    ''' <summary>
    ''' The layout must match the native structure exactly: fixed-length ANSI strings of 20, 40, 9,
    ''' 10 and 40 characters, followed by six Integers, in this order. Changing any size or the
    ''' order misaligns every later field.
    ''' </summary>
    Public Structure DiskInfo
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=20)> _
        Public SerialNumber As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> _
        Public ModelNumber As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=9)> _
        Public FirmwareRev As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=10)> _
        Public InterfaceType As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> _
        Public MediaType As String
        Public Cylinders As Integer
        Public Heads As Integer
        Public Sectors As Integer
        Public SectorsPerTrack As Integer
        Public BytesPerSector As Integer
        Public BufferSize As Integer
    End Structure

#End Region

#Region " Externals "

    Public Declare Ansi Sub SetLicenseKey Lib "GetDiskSerial.dll" (ByVal sLicenseKey As String)

    Public Declare Ansi Function GetDllVer Lib "GetDiskSerial.dll" () As String

    Public Declare Ansi Function GetDriveCount Lib "GetDiskSerial.dll" () As Int16
    ''' <summary>
    ''' These two functions take the drive index as a Byte, while the functions below take Int16.
    ''' </summary>
    Public Declare Ansi Function GetDriveLetter Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Byte) As String
    Public Declare Ansi Function GetDriveSize Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Byte) As String

    ''' <summary>
    ''' The structure is passed ByRef so the library fills it in place, and an Integer result is
    ''' returned alongside it.
    ''' </summary>
    Public Declare Ansi Function GetDriveInfo Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16, ByRef cDriveData As DiskInfo) As Integer
    Public Declare Ansi Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As String
    Public Declare Ansi Function GetModelNumber Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As String
    Public Declare Ansi Function GetFirmwareRev Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As String
    Public Declare Ansi Function GetInterfaceType Lib "GetDiskSerial.dll" (ByVal iDriveIndex As Int16) As String
    Public Declare Ansi Function GetMediaType Lib "GetDiskSerial.dll" (ByVal iDriveIndex As Int16) As String
    ''' <summary>
    ''' Geometry values come back as Int16, while DiskInfo holds the same values as Integer.
    ''' </summary>
    Public Declare Ansi Function GetBufferSize Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    Public Declare Ansi Function GetCylinders Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    Public Declare Ansi Function GetHeads Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    Public Declare Ansi Function GetSectors Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    Public Declare Ansi Function GetSectorsPerTrack Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    Public Declare Ansi Function GetBytesPerSector Lib "GetDiskSerial.dll" (ByVal cDriveIndex As Int16) As Int16
    ''' <summary>
    ''' This is the only function keyed by a device string instead of a drive index.
    ''' </summary>
    Public Declare Ansi Function GetDiskVolumeNumber Lib "GetDiskSerial.dll" (ByVal sDeviceString As String) As String

#End Region

End Class
