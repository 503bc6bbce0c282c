''' <summary>
''' Another class with no members, which no other class can derive from.
''' </summary>
Public NotInheritable Class ReservedShell
End Class
