Public Class SearchForm

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent; before it runs these controls are Nothing.
        AddHandler SearchTextEditor.KeyDown, AddressOf SearchTextEditor_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler OkButton.Enter, AddressOf OkButton_Enter
        AddHandler OkButton.Leave, AddressOf OkButton_Leave
    End Sub

End Class
