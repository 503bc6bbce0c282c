''' <summary>
''' Declares native HardwareIDExtractorC.dll functions returning drive, CPU and BIOS identifiers as
''' ANSI strings, plus a key-entry call reporting success as Boolean.
''' </summary>
Module HardwareIdExtractor
    '   Get a unique machine id
    Public Declare Ansi Function GetIDESerialNumber Lib "HardwareIDExtractorC.dll" (ByVal iDrive As Byte) As String
    ''' <summary>
    ''' Like GetIDESerialNumber, passes a one-byte selector by value to the native library.
    ''' </summary>
    Public Declare Ansi Function GetCPUID Lib "HardwareIDExtractorC.dll" (ByVal iWhich As Byte) As String
    Public Declare Ansi Function BiosProductID Lib "HardwareIDExtractorC.dll" () As String


    '   Enter Key
    Public Declare Ansi Function EnterKey Lib "HardwareIDExtractorC.dll" (ByVal type As Integer) As Boolean
End Module
