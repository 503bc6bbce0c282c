''' <summary>
''' Month-based report form that lists income ledger lines for a chosen date range. Choosing a month
''' moves the from/to date editors through RevSetMonth. The Process button joins the two typed
''' account fields, refuses to run when both are blank, and passes the dates, accounts and combo
''' filter to RevLines. It then hands the resulting table to BookShow with fixed columns.
''' </summary>
Public NotInheritable Class MonthlyReportForm3

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Wired after InitializeComponent, which creates the controls; attaching earlier would
        ' fail on null ExitButton and similar fields.
        AddHandler Load, AddressOf MonthlyReportForm3_Load
        AddHandler KeyDown, AddressOf MonthlyReportForm3_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
    End Sub

    Private Sub MonthlyReportForm3_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthEditor.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        CatCombo(CboMatk, RevAccounts)
        ' For example, month 3 selects index 2.
        MonthEditor.SelectedIndex = G.Von_bang_ngay.Month - 1
        PrintDateEditor.Value = Today
    End Sub

    Private Sub MonthlyReportForm3_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The financial income of the period: the lines crediting the income accounts given (515 and the other account typed), against the offset account chosen when one is; their count shown.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim accounts = txt_tk_515.Text.Trim() & "," & AccountNumberEditor1.Text.Trim()
        If accounts.Trim(","c) = "" Then MsgBox("Chưa nhập tài khoản thu nhập.", MsgBoxStyle.Exclamation) : Return
        Dim a As New List(Of Object)
        ' The same list a goes to both calls, and RevFilter runs first because it is an argument.
        Dim t = RevLines(FromDateEditor.Value, ToDateEditor.Value, accounts, RevFilter(a, "s.tk_no", CboMatk.Text), a)
        ' One table row is left out of the count, so 11 rows show "10 dòng".
        CountLabel.Text = (t.Rows.Count - 1) & " dòng"
        BookShow("BÁO CÁO THU NHẬP TÀI CHÍNH", AccPeriod(FromDateEditor.Value, ToDateEditor.Value, PrintDateEditor.Value, " - TK " & accounts.Trim(","c)), t,
                 {"ngay_ct|Ngày|70", "so_ct|Số CT|85", "dien_giai|Diễn giải|220", "tk_no|TK nợ|60", "tk_co|TK có|60", "so_tien|Số tiền|100"}, False)
        ' There is no gradual progress; the bar just jumps to full when done.
        ProgressBar.Value = ProgressBar.Maximum
        StatusLabel.Text = "Đã xong"
    End Sub

    Private Sub MonthEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        RevSetMonth(MonthEditor.SelectedIndex + 1, FromDateEditor, ToDateEditor)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ProcessButton.Focus()
    End Sub
End Class
