''' <summary>
''' Declares entry points in a native library. The strings are passed by reference, and
''' GetHardwareId takes four flags, a string buffer and its length, and returns an integer.
''' </summary>
Public NotInheritable Class HardwareLicense
    Public Declare Sub SetLicenseKey Lib "HardwareID.dll" (ByRef licenseKey As String)
    Public Declare Sub SetAppName Lib "HardwareID.dll" (ByRef appName As String)
    Public Declare Function GetHardwareId Lib "HardwareID.dll" (ByVal option1 As Boolean, ByVal option2 As Boolean, ByVal option3 As Boolean, ByVal option4 As Boolean, ByRef hardwareId As String, ByVal length As Integer) As Integer
    Public Declare Function IsInsideVMWare Lib "HardwareID.dll" () As Boolean
    Public Declare Function IsInsideVirtualPC Lib "HardwareID.dll" () As Boolean
End Class
