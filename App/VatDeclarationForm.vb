Imports ADODB
Imports System.Data.SqlClient
Imports Infragistics.Win
Partial Public Class VatDeclarationForm
    ''' <summary>
    ''' Handlers are attached only after InitializeComponent, because every control is Nothing until
    ''' it runs, and AddHandler on Nothing would throw.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.KeyDown, AddressOf VatDeclarationForm_KeyDown
        AddHandler Me.Load, AddressOf VatDeclarationForm_Load
        AddHandler TxtTTVND.ValueChanged, AddressOf TxtTTVND_ValueChanged
        AddHandler TxtTTVNDTT.ValueChanged, AddressOf TxtTTVNDTT_ValueChanged
        AddHandler TxtTHUEVND.Click, AddressOf TxtTHUEVND_Click
        AddHandler TxtTHUEVND.ValueChanged, AddressOf TxtTHUEVND_ValueChanged
        AddHandler TxtTS_GTGT.Click, AddressOf TxtTS_GTGT_Click
        AddHandler TxtTS_GTGT.ValueChanged, AddressOf TxtTS_GTGT_ValueChanged
        AddHandler CmdOk.Enter, AddressOf CmdOk_Enter
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler CmdOk.Leave, AddressOf CmdOk_Leave
    End Sub

    ''' <summary>True while a handler sets the figures, so that their ValueChanged do not run again.</summary>
    Private busy As Boolean

    Private Sub VatDeclarationForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    ''' <summary>The working month's figures on the tax account (3331): the goods of the vouchers that carry its VAT lines, and that VAT.</summary>
    Private Sub VatDeclarationForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        TxtTKThue.Text = "3331"
        Dim d1 As New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1), args = New Object() {VcTaxKind, TxtTKThue.Text & "%", d1, d1.AddMonths(1)}
        Dim tax = CDec(AccQuery("SELECT ISNULL(SUM(so_tien), 0) FROM Ct WHERE kieu_ct = @p0 AND (tk_co LIKE @p1 OR tk_no LIKE @p1) AND ngay_ct >= @p2 AND ngay_ct < @p3", args).Rows(0)(0))
        Dim goods = CDec(AccQuery("SELECT ISNULL(SUM(g.so_tien), 0) FROM Ct g WHERE ISNULL(g.kieu_ct, '') <> @p0 AND g.ngay_ct >= @p2 AND g.ngay_ct < @p3 AND EXISTS (SELECT 1 FROM Ct v WHERE v.ma_ct = g.ma_ct AND v.so_ct = g.so_ct AND v.kieu_ct = @p0 AND (v.tk_co LIKE @p1 OR v.tk_no LIKE @p1))", args).Rows(0)(0))
        busy = True
        TxtTTVND.Value = goods : TxtTHUEVND.Value = tax : TxtTTVNDTT.Value = goods + tax
        TxtTS_GTGT.Value = If(goods = 0, 0D, Math.Round(tax * 100 / goods, 2))
        busy = False
    End Sub

    ''' <summary>The tax from the amount and the rate, and the total; from the total typed, the amount first.</summary>
    Private Sub Recompute(ByVal fromTotal As Boolean)
        If busy Then Return
        busy = True
        Dim rate = CDec(TxtTS_GTGT.Value)
        If fromTotal Then TxtTTVND.Value = Math.Round(CDec(TxtTTVNDTT.Value) * 100 / (100 + rate))
        TxtTHUEVND.Value = Math.Round(CDec(TxtTTVND.Value) * rate / 100)
        If Not fromTotal Then TxtTTVNDTT.Value = CDec(TxtTTVND.Value) + CDec(TxtTHUEVND.Value)
        busy = False
    End Sub

    Private Sub TxtTTVND_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Recompute(False)
    End Sub

    Private Sub TxtTTVNDTT_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Recompute(True)
    End Sub

    Private Sub TxtTS_GTGT_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Recompute(False)
    End Sub

    ''' <summary>A tax typed by hand: the total follows it.</summary>
    Private Sub TxtTHUEVND_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If busy Then Return
        busy = True
        TxtTTVNDTT.Value = CDec(TxtTTVND.Value) + CDec(TxtTHUEVND.Value)
        busy = False
    End Sub

    Private Sub TxtTHUEVND_Click(ByVal sender As Object, ByVal e As EventArgs)
        TxtTHUEVND.SelectAll()
    End Sub

    Private Sub TxtTS_GTGT_Click(ByVal sender As Object, ByVal e As EventArgs)
        TxtTS_GTGT.SelectAll()
    End Sub

    Private Sub CmdOk_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CmdOk.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub CmdOk_Leave(ByVal sender As Object, ByVal e As EventArgs)
        CmdOk.BackColor = SystemColors.Control
    End Sub

    ''' <summary>Prints the declaration of the figures shown; refused for a tax account that the chart lacks.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs)
        If VcRefused(If(VcUnknownAccount(TxtTKThue.Text) Is Nothing, "", "Tài khoản '" & TxtTKThue.Text.Trim() & "' không có trong danh mục.")) Then TxtTKThue.Focus() : Return
        Dim t As New DataTable
        t.Columns.Add("Ma") : t.Columns.Add("Chi_tieu") : t.Columns.Add("Gia_tri", GetType(Decimal))
        t.Rows.Add("[1]", "Hàng hoá, dịch vụ bán ra chịu thuế", TxtTTVND.Value)
        t.Rows.Add("[2]", "Thuế suất (%)", TxtTS_GTGT.Value)
        t.Rows.Add("[3]", "Thuế GTGT (TK " & TxtTKThue.Text.Trim() & ")", TxtTHUEVND.Value)
        t.Rows.Add("[4]", "Tổng thanh toán", TxtTTVNDTT.Value)
        AccReport("TỜ KHAI THUẾ GIÁ TRỊ GIA TĂNG", "Tháng " & G.Von_bang_ngay.ToString("MM/yyyy"), t, "Ma|Mã|50", "Chi_tieu|Chỉ tiêu|330", "Gia_tri|Giá trị|120")
    End Sub


End Class
