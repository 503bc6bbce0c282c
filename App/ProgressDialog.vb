''' <summary>
''' A class that declares no members and cannot be inherited.
''' </summary>
Public NotInheritable Class ProgressDialog

End Class
