''' <summary>
''' Declares the class with an empty body, so it defines no members.
''' </summary>
Public Class EmptyXtraForm

End Class
