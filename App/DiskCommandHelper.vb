''' <summary>
''' Sealed, non-inheritable class declared here with no members at all.
''' </summary>
Public NotInheritable Class DiskCommandHelper
End Class
