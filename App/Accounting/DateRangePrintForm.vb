Imports App
Namespace Global.Accounting
''' <summary>
''' Every event handler is attached in the constructor with AddHandler rather than with Handles
''' clauses, so none of these methods needs a Handles clause.
''' </summary>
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

    ''' <summary>
    ''' This text is the report title in OkButton_Click, and ngaystr and denstr also make up that
    ''' report's period caption.
    ''' </summary>
    ReadOnly Thang12_So_nhat_chung As String = ResourceTextLoader.FixEngLishLangFontORTime(LocalizedStrings.Current, "SỔ NHẬT KÝ CHUNG")

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls.
        AddHandler Me.KeyDown, AddressOf DateRangePrintForm_KeyDown
        ' Label texts and the first period are set on Load, after the constructor has finished and
        ' the controls exist.
        AddHandler Me.Load, AddressOf DateRangePrintForm_Load
        ' Choosing a month rewrites the from and to dates through AccSetMonth, but typing into a
        ' date box does not change the month box.
        AddHandler MonthEdit.SelectedIndexChanged, AddressOf MonthEdit_SelectedIndexChanged
        ' The three date editors share one behaviour: each passes only its key arguments to
        ' AccEnterTab.
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        ' If focus reaches the progress bar, ProgressBar_Enter moves it on to OkButton.
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub DateRangePrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthLabel.Text = Thangstr : FromDateLabel.Text = ngaystr : ToDateLabel.Text = denstr
        ' AccInitPeriod gets the month box and all three date boxes, so their first values are in
        ' place before the user sees the form.
        AccInitPeriod(MonthEdit, FromDateEdit, ToDateEdit, VoucherDateEdit)
    End Sub

    Private Sub DateRangePrintForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Keys pressed on the form go to Key_F together with the form itself.
        Key_F(Me, e)
    End Sub

    Private Sub MonthEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthEdit, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub VoucherDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the general journal of the days from and to, whatever month they fall in.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1, d2, dp As Date
        ' BookPeriod reads the from, to and voucher date boxes into d1, d2 and dp; when it returns
        ' False, nothing is printed.
        If Not BookPeriod(FromDateEdit, ToDateEdit, VoucherDateEdit, d1, d2, dp) Then Return
        ' The caption joins ngaystr, d1, denstr and d2 with single spaces. BookJournal gets an
        ' empty condition and an empty argument list, so no project or contract narrowing applies
        ' here.
        AccReport(Thang12_So_nhat_chung, ngaystr & " " & AccDateText(d1) & " " & denstr & " " & AccDateText(d2), BookJournal(d1, d2, "", New List(Of Object), False), BookColumns(JournalColumns, 0))
    End Sub
End Class
End Namespace
