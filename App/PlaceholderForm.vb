''' <summary>
''' Declares an empty sealed class with no members of its own.
''' </summary>
Public NotInheritable Class PlaceholderForm

End Class
