Partial Public Class PayrollSourceDialog
    Private m_strMaCty As String

    Public Sub New()
        InitializeComponent()
        ' Handlers go after InitializeComponent, since the controls are Nothing until it runs.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub
End Class
