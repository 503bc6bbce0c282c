Public NotInheritable Class ReportPrintForm11
    Dim cnTMP As ADODB.Connection
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls; attaching
        ' them earlier would dereference controls that are still Nothing.
        AddHandler Load, AddressOf ReportPrintForm11_Load
        AddHandler FormClosed, AddressOf ReportPrintForm11_FormClosed
        AddHandler KeyDown, AddressOf ReportPrintForm11_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler txt_Madtpn.KeyDown, AddressOf txt_Madtpn_KeyDown
    End Sub

End Class
