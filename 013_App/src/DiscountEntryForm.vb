Public NotInheritable Class DiscountEntryForm

    ''' <summary>
    ''' Any handlers added here must follow InitializeComponent, which creates the controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
