''' <summary>
''' Navigation groups, stage combo and Dispose are declared in the designer partial.
''' </summary>
Public NotInheritable Class StageNavigationForm

    Private currentValue As String

End Class
