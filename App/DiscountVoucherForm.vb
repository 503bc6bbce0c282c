' A form for entering a discount voucher. The user types an amount of goods with either a discount
' rate, a discount amount or the goods left after discount, plus a VAT rate, and picks the debit
' and credit accounts. Every amount box's EditValueChanged handler sends its own control to
' Recalc, which works out the other boxes from it and keeps the results in the form's fields. OK
' runs Recalc again, checks the input, takes a CK number and saves one line built from those
' fields. It then clears the inputs so the next voucher can be typed.
Partial Public NotInheritable Class DiscountVoucherForm
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' The connection, adapter and table stay alive with the form, because the table is the
    ''' DataSource of both account lookups.
    ''' </summary>
    Dim adapter As System.Data.SqlClient.SqlDataAdapter
    Dim table As System.Data.DataTable
    Dim cnSmartPro As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' Recalc sets these fields, and CmdOK_Click reads TongChietKhauTruocThue and TSGTGT from them
    ''' to decide the saved tax and work it out.
    ''' </summary>
    Dim TongChietKhauSauThue As Double, ChietKhauTheoBangTTin1 As Double, TiGiaCK As Double
    Dim TSGTGT As Double
    Dim TongChietKhauTruocThue As Double, TienHangSau As Double, TienHangTruocCK As Double

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Each EditValueChanged handler passes its own sender to Recalc, so Recalc knows which box
        ' the user has just typed in.
        AddHandler Me.Load, AddressOf DiscountVoucherForm_Load
        AddHandler _txt_TKNO.KeyDown, AddressOf _txt_TKNO_KeyDown
        AddHandler _txt_TKCO.KeyDown, AddressOf _txt_TKCO_KeyDown
        AddHandler Txt_TienHang.KeyDown, AddressOf Txt_TienHang_KeyDown
        AddHandler Txt_TienHang.Enter, AddressOf Txt_TienHang_Enter
        AddHandler Txt_TienHang.EditValueChanged, AddressOf Txt_TienHang_EditValueChanged
        AddHandler Txt_PTCK.KeyDown, AddressOf Txt_PTCK_KeyDown
        AddHandler Txt_PTCK.EditValueChanged, AddressOf Txt_PTCK_EditValueChanged
        AddHandler Txt_PTCK.Enter, AddressOf Txt_PTCK_Enter
        AddHandler Txt_TienChietKhau.KeyDown, AddressOf Txt_TienChietKhau_KeyDown
        AddHandler Txt_TienChietKhau.EditValueChanged, AddressOf Txt_TienChietKhau_EditValueChanged
        AddHandler Txt_TienChietKhau.Enter, AddressOf Txt_TienChietKhau_Enter
        AddHandler Txt_TS_GTGT.KeyDown, AddressOf Txt_TS_GTGT_KeyDown
        AddHandler Txt_TS_GTGT.EditValueChanged, AddressOf Txt_TS_GTGT_EditValueChanged
        AddHandler Txt_TS_GTGT.Enter, AddressOf Txt_TS_GTGT_Enter
        AddHandler Txt_TongTienThue.KeyDown, AddressOf Txt_TongTienThue_KeyDown
        AddHandler Txt_TongTienThue.Enter, AddressOf Txt_TongTienThue_Enter
        AddHandler Txt_TongTienThue.EditValueChanged, AddressOf Txt_TongTienThue_EditValueChanged
        AddHandler Txt_TongThanhToan.EditValueChanged, AddressOf Txt_TongThanhToan_EditValueChanged
        AddHandler Txt_TongThanhToan.Enter, AddressOf Txt_TongThanhToan_Enter
        AddHandler Txt_TongThanhToan.KeyDown, AddressOf Txt_TongThanhToan_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler _opt_TinhChietKhau.SelectedIndexChanged, AddressOf _opt_TinhChietKhau_SelectedIndexChanged
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler _txt_CoDienGiai.KeyDown, AddressOf _txt_CoDienGiai_KeyDown
        AddHandler Txt_TienHangSau.KeyDown, AddressOf Txt_TienHangSau_KeyDown
        AddHandler Txt_TienHangSau.EditValueChanged, AddressOf Txt_TienHangSau_EditValueChanged
        AddHandler Txt_TienHangSau.Enter, AddressOf Txt_TienHangSau_Enter
    End Sub



    ''' <summary>
    ''' Re-entry guard for Recalc.
    ''' </summary>
    Private busy As Boolean

    Private Sub DiscountVoucherForm_Load(sender As Object, e As EventArgs)
        cnSmartPro = NewConnection()
        adapter = New System.Data.SqlClient.SqlDataAdapter(AccountForms.SqlAccounts, cnSmartPro)
        table = New System.Data.DataTable
        adapter.Fill(table)
        ' Both account boxes share one table, and the "Tk" column serves as both their value and
        ' their display.
        For Each l In {_txt_TKNO, _txt_TKCO}
            l.Properties.ValueMember = "Tk" : l.Properties.DisplayMember = "Tk" : l.Properties.DataSource = table
        Next
        _opt_TinhChietKhau.SelectedIndex = 0
        ' Setting the default VAT rate of 10 raises EditValueChanged, so Recalc runs once during
        ' load.
        Txt_TS_GTGT.EditValue = 10
    End Sub

    ''' <summary>
    ''' Discount = goods x rate (or as typed, or goods - goods after discount typed). Before tax: the
    ''' tax is on the goods after discount; after tax: on the goods, and the discount comes off the
    ''' total. Total = goods + tax - discount.
    ''' </summary>
    Private Sub Recalc(changed As Object)
        ' Each EditValue written below raises that box's EditValueChanged, which calls back in
        ' here. The flag makes those nested calls do nothing, so only the outer call's changed box
        ' decides what is kept.
        If busy Then Return
        busy = True
        Try
            TienHangTruocCK = VcNum(Txt_TienHang) : TSGTGT = VcNum(Txt_TS_GTGT)
            ' For example, goods of 1,000,000 at 5% give a discount of 50,000. Math.Round rounds
            ' to whole units and sends halves to the even number.
            If changed Is Txt_TienHang OrElse changed Is Txt_PTCK Then Txt_TienChietKhau.EditValue = Math.Round(TienHangTruocCK * VcNum(Txt_PTCK) / 100)
            ' Typing the goods after discount works the discount out backwards: 1,000,000 −
            ' 950,000 = 50,000.
            If changed Is Txt_TienHangSau Then Txt_TienChietKhau.EditValue = TienHangTruocCK - VcNum(Txt_TienHangSau)
            Dim ck As Double = VcNum(Txt_TienChietKhau)
            TienHangSau = TienHangTruocCK - ck
            ' This box is not written back while the user is typing in it, so their entry is not
            ' overwritten.
            If changed IsNot Txt_TienHangSau Then Txt_TienHangSau.EditValue = TienHangSau
            ' Only index 1 means after tax. Any other index, including -1 when nothing is
            ' selected, counts as before tax.
            Dim truocThue = _opt_TinhChietKhau.SelectedIndex <> 1
            TongChietKhauTruocThue = If(truocThue, ck, 0) : TongChietKhauSauThue = If(truocThue, 0, ck)
            ' The tax is left alone when the user typed the tax or the total. Before tax:
            ' (1,000,000 − 50,000) × 10% = 95,000. After tax: 1,000,000 × 10% = 100,000.
            If changed IsNot Txt_TongTienThue AndAlso changed IsNot Txt_TongThanhToan Then Txt_TongTienThue.EditValue = Math.Round(If(truocThue, TienHangSau, TienHangTruocCK) * TSGTGT / 100)
            ' The total reads the tax box, so a typed tax flows into it: 1,000,000 + 95,000 −
            ' 50,000 = 1,045,000. A typed total is kept, but nothing is worked out from it.
            If changed IsNot Txt_TongThanhToan Then Txt_TongThanhToan.EditValue = TienHangTruocCK + VcNum(Txt_TongTienThue) - ck
        Finally
            ' Finally resets the flag even if something throws; if it stayed set, every later
            ' Recalc would return at once.
            busy = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves the discount (code CK, working date): the discount on the accounts chosen, with the tax
    ''' it takes off when it is given before tax. Refused: no discount, an unknown account, a locked date.
    ''' </summary>
    Private Sub CmdOK_Click(sender As Object, e As EventArgs)
        ' Nothing matches no box, so every derived box and field is refreshed before it is read
        ' below.
        Recalc(Nothing)
        ' The date comes from G.Von_bang_ngay with its time part dropped.
        Dim ck = VcNum(Txt_TienChietKhau), ngay = G.Von_bang_ngay.Date
        If ck <= 0 Then MsgBox("Chưa có tiền chiết khấu.", MsgBoxStyle.Exclamation) : Txt_TienHang.Focus() : Return
        If VcLinesRefused(ngay, AccValue(_txt_TKNO), AccValue(_txt_TKCO)) Then Return
        ' A number is taken only after all the checks have passed.
        Dim so = VcNextNumber("CK")
        ' An empty counterpart code is saved as Nothing. Tax is saved only for a discount given
        ' before tax: 50,000 at 10% gives 5,000, and after tax it is 0.
        VcSave("CK", so, {New Dictionary(Of String, Object) From {{"ngay_ct", ngay}, {"kieu_ct", Text}, {"dien_giai", _txt_DiengiaiCK.Text},
            {"tk_no", AccValue(_txt_TKNO)}, {"tk_co", AccValue(_txt_TKCO)}, {"ma_dtpn_co", If(_txt_CoDienGiai.Text.Trim() = "", Nothing, _txt_CoDienGiai.Text.Trim())},
            {"so_tien", ck}, {"chiet_khau", ck}, {"tien_thue", If(TongChietKhauTruocThue > 0, Math.Round(ck * TSGTGT / 100), 0)}}})
        MsgBox("Đã lưu chứng từ " & so & ".", MsgBoxStyle.Information)
        ' Each cleared box raises Recalc, so the derived boxes follow. The accounts, VAT rate and
        ' counterpart code are kept for the next voucher.
        For Each t In {Txt_TienHang, Txt_PTCK, Txt_TienChietKhau, _txt_DiengiaiCK}
            t.EditValue = Nothing
        Next
        Recalc(Nothing)
    End Sub

    Private Sub Cmd_Thoat_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Switching between before and after tax changes the base the tax is worked on, so everything
    ''' is recalculated.
    ''' </summary>
    Private Sub _opt_TinhChietKhau_SelectedIndexChanged(sender As Object, e As EventArgs)
        Recalc(Nothing)
    End Sub
    Private Sub _txt_TKNO_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub _txt_TKCO_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TienHang_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TienHang_Enter(sender As Object, e As EventArgs)
        ' The whole amount is selected on entry, so typing replaces it instead of adding to it.
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TienHang_EditValueChanged(sender As Object, e As EventArgs)
        Recalc(sender)
    End Sub
    Private Sub Txt_PTCK_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_PTCK_EditValueChanged(sender As Object, e As EventArgs)
        Recalc(sender)
    End Sub
    Private Sub Txt_PTCK_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TienChietKhau_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TienChietKhau_EditValueChanged(sender As Object, e As EventArgs)
        Recalc(sender)
    End Sub
    Private Sub Txt_TienChietKhau_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TS_GTGT_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TS_GTGT_EditValueChanged(sender As Object, e As EventArgs)
        Recalc(sender)
    End Sub
    Private Sub Txt_TS_GTGT_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TongTienThue_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TongTienThue_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TongTienThue_EditValueChanged(sender As Object, e As EventArgs)
        ' Recalc keeps a typed tax and recomputes only the total from it.
        Recalc(sender)
    End Sub
    Private Sub Txt_TongThanhToan_EditValueChanged(sender As Object, e As EventArgs)
        ' Recalc keeps a typed total and recomputes nothing from it.
        Recalc(sender)
    End Sub
    Private Sub Txt_TongThanhToan_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    Private Sub Txt_TongThanhToan_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub _txt_CoDienGiai_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TienHangSau_KeyDown(sender As Object, e As KeyEventArgs)
        AccEnterTab(e)
    End Sub
    Private Sub Txt_TienHangSau_EditValueChanged(sender As Object, e As EventArgs)
        ' Recalc works the discount out from this box and does not write back to it.
        Recalc(sender)
    End Sub
    Private Sub Txt_TienHangSau_Enter(sender As Object, e As EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub

End Class
