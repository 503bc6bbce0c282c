Partial Public Class DatabaseConnectionForm

    ''' <summary>
    ''' Handlers are attached here rather than with Handles clauses, and only after
    ''' InitializeComponent has created the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler BrowseFileButton.Click, AddressOf BrowseFileButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler DatabaseTypeOptions.ValueChanged, AddressOf DatabaseTypeOptions_ValueChanged
    End Sub

End Class
