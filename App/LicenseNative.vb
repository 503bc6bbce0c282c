''' <summary>
''' Declares five entry points in HardwareID.dll: two subs that each pass a single string in, a
''' function that takes four Boolean switches plus a caller-supplied String buffer and its maximum
''' length and returns an Integer, and two parameterless Boolean queries.
''' </summary>
Public Module LicenseNative
    Declare Sub SetLicenseKey Lib "HardwareID.dll" Alias "SetLicenseKey" (ByVal Key As String)

    Declare Sub SetAppName Lib "HardwareID.dll" Alias "SetAppName" (ByVal Key As String)

    Declare Function GetHardwareId Lib "HardwareID.dll" Alias "GetHardwareId" (ByVal bComputerName As Boolean, ByVal bProcessorId As Boolean, ByVal bProductId As Boolean, ByVal bDiskId As Boolean, ByVal ToReturn As String, ByVal maxLen As Integer) As Integer

    Declare Function IsInsideVMWare Lib "HardwareID.dll" Alias "IsInsideVMWare" () As Boolean

    Declare Function IsInsideVirtualPC Lib "HardwareID.dll" Alias "IsInsideVirtualPC" () As Boolean
End Module
