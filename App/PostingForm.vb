Public NotInheritable Class PostingForm
    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent; the buttons and Prg are Nothing before it.
        AddHandler Cmd_HachToan.Click, AddressOf Cmd_HachToan_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Prg.EditValueChanged, AddressOf Prg_EditValueChanged
    End Sub

    Private Sub PostingForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>
    ''' Posts the month's depreciation of every asset as voucher KHmmyy on the month's last day (written again when run again): a
    ''' line per asset to the debit account typed (else its expense account) from its depreciation account. Refused: no asset
    ''' to depreciate, an account the chart lacks, a locked month.
    ''' </summary>
    Private Sub Cmd_HachToan_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d = New Date(G.Von_bang_ngay.Year, txt_thang.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
        Dim lines = TsDepreciationLines(d, txt_tkno.Text.Trim())
        If VcRefused(If(lines.Count = 0, "Tháng " & d.ToString("MM/yyyy") & " không có tài sản nào phải khấu hao.", "")) Then Return
        If VcLinesRefused(d, lines.SelectMany(Function(l) {CStr(l("tk_no")), CStr(l("tk_co"))}).ToArray()) Then Return
        VcSave("KH", "KH" & d.ToString("MMyy"), lines)
        Prg.Position = 100
        MsgBox("Đã hạch toán khấu hao tháng " & d.ToString("MM/yyyy") & ": " & lines.Sum(Function(l) CDec(l("so_tien"))).ToString("#,##0") & ".", MsgBoxStyle.Information)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub Prg_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Prg.Update()
    End Sub
End Class
