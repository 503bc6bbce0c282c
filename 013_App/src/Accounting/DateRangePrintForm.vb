Imports App
Namespace Global.Accounting
Public NotInheritable Class DateRangePrintForm

    ''' <summary>
    ''' Field initializers run before the constructor body, so these texts are fixed from
    ''' LocalizedStrings.Current when the form is created; a later language change does not update
    ''' an open form.
    ''' </summary>
    ReadOnly Thangstr As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "Tháng")
    ReadOnly denstr As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "Đến")
    ReadOnly ngaystr As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "Ngày")
    ReadOnly thangcangtr As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "tháng cái")

    ReadOnly Thang12_So_nhat_chung As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "SỔ NHẬT KÝ CHUNG")

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls.
        AddHandler Me.KeyDown, AddressOf DateRangePrintForm_KeyDown
        AddHandler Me.Load, AddressOf DateRangePrintForm_Load
        AddHandler MonthEdit.SelectedIndexChanged, AddressOf MonthEdit_SelectedIndexChanged
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

End Class
End Namespace
