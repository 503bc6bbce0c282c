Public NotInheritable Class TabbedNavigationForm

#Region "Constructor Methods"
    ''' <summary>
    ''' Controls, including the explorer bar, exist only after InitializeComponent.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

End Class
