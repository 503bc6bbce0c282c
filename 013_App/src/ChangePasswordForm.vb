Public NotInheritable Class ChangePasswordForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer controls exist only after InitializeComponent, so don't touch them earlier.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

End Class
