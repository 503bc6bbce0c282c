''' <summary>
''' Declares the public ServerListDialog class, whose body here defines no fields, methods or
''' behavior.
''' </summary>
Public Class ServerListDialog

End Class
