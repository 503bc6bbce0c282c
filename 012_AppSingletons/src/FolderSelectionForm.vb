Partial Public Class FolderSelectionForm

    Public Sub New()
        InitializeComponent()
        ' Wiring must follow InitializeComponent, which creates these controls.
        AddHandler RunButton.Click, AddressOf RunButton_Click
        AddHandler ChooseFolderButton.Click, AddressOf ChooseFolderButton_Click
        ' The progress bar's ValueChanged handler runs each time its value is set, not only on
        ' user input.
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExtraButton.Click, AddressOf ExtraButton_Click
    End Sub

End Class
