Public NotInheritable Class ColumnSelectForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' The base Form must be built before InitializeComponent adds controls.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
