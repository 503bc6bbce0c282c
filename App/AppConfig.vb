' Holds one shared license string, read and written by the customer code form.
Imports System
Public Class AppConfig
    Public Shared LicenseText As String
End Class
