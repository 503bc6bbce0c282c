Partial Public Class DepartmentSelectionForm
    Private FULLPATH As String

    Public Sub New()
        InitializeComponent()
        ' These are wired after InitializeComponent, because SourceGridView is Nothing until it
        ' runs.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
    End Sub

End Class
