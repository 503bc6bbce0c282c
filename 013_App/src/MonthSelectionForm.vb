Public NotInheritable Class MonthSelectionForm

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf MonthSelectionForm_Load
        ' This follows InitializeComponent, which creates these controls. No KeyDown or FormClosed
        ' handler is attached here.
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region

End Class
