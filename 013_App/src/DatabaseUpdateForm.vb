Public NotInheritable Class DatabaseUpdateForm

    Dim Path As String

    ''' <summary>
    ''' InitializeComponent must run first; until then every designer control is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
