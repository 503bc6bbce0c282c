''' <summary>
''' Exposes functions of the native MachineID.dll to managed callers as module-level Declare
''' statements; the module holds no state, so callers invoke the functions directly.
''' </summary>
Public Module MachineId
    ''' <summary>
    ''' Ansi converts every String argument and return value to the system code page, and each
    ''' Boolean crosses as a four-byte Win32 BOOL.
    ''' </summary>
    Public Declare Ansi Sub SetHardware Lib "MachineID.dll" (ByVal Флоппи As Boolean, ByVal HDD As Boolean, ByVal Мышка As Boolean)
    Public Declare Ansi Function GetMachineID Lib "MachineID.dll" () As String
    Public Declare Ansi Sub UserExtraInfo Lib "MachineID.dll" (ByVal userInfo As String)
    Public Declare Ansi Sub SetSeparator Lib "MachineID.dll" (ByVal separ As String)
    Public Declare Ansi Function IsVirtualMachine Lib "MachineID.dll" () As Boolean
    Public Declare Ansi Sub MID_R Lib "MachineID.dll" (ByVal моя_MID As String, ByVal MID_сервера As String)

End Module
