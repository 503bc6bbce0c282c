Imports DevExpress.XtraEditors
Partial Public NotInheritable Class VoucherEntryForm
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Runs before InitializeComponent, so the designer's controls are still Nothing here.
        LoadPropertiesCaption(Me)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shared by the four opening work-in-progress edits, so the total is recomputed whenever any
    ''' one of them changes.
    ''' </summary>
    Private Sub Dddk_TextChanged(sender As Object, e As EventArgs) Handles Dddk621Edit.TextChanged, Dddk622Edit.TextChanged, Dddk623Edit.TextChanged, Dddk627Edit.TextChanged
        ' N0 rounds to whole numbers with group separators, so inputs of 1000000, 250000, 0 and 0
        ' show as 1,250,000 under a comma-grouping culture.
        TotalDddkEdit.Text = (VcNum(Dddk621Edit) + VcNum(Dddk622Edit) + VcNum(Dddk623Edit) + VcNum(Dddk627Edit)).ToString("N0")
    End Sub

    ''' <summary>
    ''' Adds the contract to Vc_hop_dong (the contracts the invoice form offers), with its opening
    ''' work in progress. Refused: no number, a number taken, a date not dd/MM/yyyy.
    ''' </summary>
    Private Sub AddButton_Click(sender As Object, e As EventArgs) Handles AddButton.Click
        Dim so = ContractNumberEdit.Text.Trim(), ngay As Date, ngay632 As Date
        ' A blank field passes as valid, leaving the date unset. Otherwise the text must match
        ' exactly, so a single-digit day fails because dd needs two digits.
        Dim fmt = Function(t As Control, ByRef d As Date) t.Text.Trim() = "" OrElse Date.TryParseExact(t.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d)
        ' The checks run in order and the first failure wins. The duplicate-number query runs only
        ' when a number was entered, and the dates are parsed only after the number is found
        ' unused.
        Dim fault = If(so = "", "Nhập số hợp đồng.", If(CInt(AccQuery("SELECT COUNT(*) FROM Vc_hop_dong WHERE So_hop_dong = @p0", {so}).Rows(0)(0)) > 0, "Hợp đồng '" & so & "' đã có.",
            If(fmt(ContractDateEdit, ngay) AndAlso fmt(Date632Edit, ngay632), "", "Ngày phải theo dạng dd/MM/yyyy.")))
        If fault <> "" Then MsgBox(fault, MsgBoxStyle.Exclamation) : Return
        Dim opt = Function(t As Control) If(t.Text.Trim() = "", Nothing, CObj(t.Text.Trim()))
        ' A blank cost or opening account falls back to "154". A date is passed only when its
        ' field is non-blank, so ngay and ngay632 are used only after a successful parse.
        AccExec("INSERT INTO Vc_hop_dong (So_hop_dong, Ma_kh, Ngay_hop_dong, Gia_tri, Ten_hop_dong, Gia_tri_usd, Noi_dung, Chi_tiet_khac, Tk_chi_phi, Tk_do_dang, Dddk_621, Dddk_622, Dddk_623, Dddk_627, Ngay_ket_chuyen_632) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14)", so, opt(VoucherCodeEdit), If(ContractDateEdit.Text.Trim() = "", Nothing, CObj(ngay)),
                VcNum(ValueVndEdit), opt(NameEdit), VcNum(ValueUsdEdit), opt(NoteEdit), opt(OtherDetailEdit), If(opt(CostAccountEdit), "154"), If(opt(OpeningAccountEdit), "154"),
                VcNum(Dddk621Edit), VcNum(Dddk622Edit), VcNum(Dddk623Edit), VcNum(Dddk627Edit), If(Date632Edit.Text.Trim() = "", Nothing, CObj(ngay632)))
        HiddenContractNoEdit.Text = so
        DialogResult = DialogResult.OK
        ' Setting DialogResult already closes a form shown with ShowDialog, so only a modeless
        ' form needs an explicit Close.
        If Not Modal Then Close()
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
