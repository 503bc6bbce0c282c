' Declares the entry points of a native disk-information library and the structure it fills. Most
' per-drive functions take a drive index, typed as Short or Byte depending on the function, and
' return text or a Short. GetDiskVolumeNumber takes a drive string instead. GetDriveInfo fills a
' DriveDetails passed by reference, so the structure's layout must match what the library writes.
Imports System.Runtime.InteropServices

Public NotInheritable Class DiskInfoNative
    ''' <summary>
    ''' Declare statements marshal String arguments and results as ANSI text by default.
    ''' </summary>
    Public Declare Sub SetLicenseKey Lib "GetDiskSerial.dll" (ByVal LicenseKey As String)
    Public Declare Function GetDllVersion Lib "GetDiskSerial.dll" Alias "GetDllVer" () As String
    Public Declare Function GetDriveCount Lib "GetDiskSerial.dll" () As Short
    Public Declare Function GetDriveLetter Lib "GetDiskSerial.dll" (ByVal Index As Byte) As String
    Public Declare Function GetDriveSize Lib "GetDiskSerial.dll" (ByVal Index As Byte) As String
    ''' <summary>
    ''' The library writes into the caller's DriveDetails because it is passed ByRef; the Integer
    ''' result comes back separately.
    ''' </summary>
    Public Declare Function GetDriveInfo Lib "GetDiskSerial.dll" (ByVal Index As Short, ByRef DriveInfo As DriveDetails) As Integer
    Public Declare Function GetSerialNumber Lib "GetDiskSerial.dll" (ByVal Index As Short) As String
    Public Declare Function GetModelNumber Lib "GetDiskSerial.dll" (ByVal Index As Short) As String
    Public Declare Function GetFirmwareRev Lib "GetDiskSerial.dll" (ByVal Index As Short) As String
    Public Declare Function GetInterfaceType Lib "GetDiskSerial.dll" (ByVal Index As Short) As String
    Public Declare Function GetMediaType Lib "GetDiskSerial.dll" (ByVal Index As Short) As String
    ''' <summary>
    ''' These geometry values come back as Short here but are held as Integer in DriveDetails.
    ''' </summary>
    Public Declare Function GetBufferSize Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetCylinders Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetHeads Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetSectors Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetSectorsPerTrack Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetBytesPerSector Lib "GetDiskSerial.dll" (ByVal Index As Short) As Short
    Public Declare Function GetDiskVolumeNumber Lib "GetDiskSerial.dll" (ByVal Drive As String) As String

    ''' <summary>
    ''' Five inline fixed-length strings of 20, 40, 9, 10 and 40 characters come before six
    ''' Integers. Changing a size or the field order shifts every field after it.
    ''' </summary>
    Public Structure DriveDetails
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=20)> _
        Public SerialNumber As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> _
        Public ModelName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=9)> _
        Public FirmwareRevision As String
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

End Class
