''' <summary>
''' The designer half supplies the Form base, title label and item list.
''' </summary>
Public NotInheritable Class LookupListForm2

End Class
