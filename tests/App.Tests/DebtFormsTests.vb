Imports App

''' <summary>The debt books and voucher lists, on the account forms' data: partners KH01 and KH02, vouchers of February and March 2026.</summary>
Public Class DebtFormsTests
    ''' <summary>Shows the form as the menu does, sets its fields (field, value, ...), clicks the button and gives the rows of the report shown (Nothing for none).</summary>
    Private Shared Function Print(f As Form, button As Button, ParamArray sets() As Object) As DataTable
        AccountFormsTests.Seed()
        AccountForms.AccLastReport = Nothing
        Using boxes As New MessageBoxes(), shown = f
            f.Show()
            ' PrintReportForm fills its lookups on pool threads: wait for them.
            Dim lookups = f.Controls.OfType(Of DevExpress.XtraEditors.GridLookUpEdit)().ToList()
            Dim until = Now.AddSeconds(10)
            While lookups.Any(Function(l) l.Properties.DataSource Is Nothing) AndAlso Now < until
                Application.DoEvents()
            End While
            For i = 0 To sets.Length - 1 Step 2
                Dim c = sets(i), v = sets(i + 1)
                If TypeOf c Is CheckBox Then
                    c.Checked = v
                ElseIf TypeOf c Is DevExpress.XtraEditors.RadioGroup OrElse (TypeOf c Is DevExpress.XtraEditors.ComboBoxEdit AndAlso TypeOf v Is Integer) Then
                    c.SelectedIndex = v
                ElseIf TypeOf c Is ComboBox Then
                    c.EditValue = v
                Else
                    c.Text = v
                End If
            Next
            button.PerformClick()
            Refusals = boxes.Texts
        End Using
        For Each p In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Xem trước").ToList()
            p.Close()
        Next
        Return If(AccountForms.AccLastReport Is Nothing, Nothing, CType(AccountForms.AccLastReport.DataSource, DataTable))
    End Function

    ''' <summary>The messages of the last Print.</summary>
    Private Shared Refusals As List(Of String)

    Private Shared Function Col(t As DataTable, name As String) As String()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) If(IsDBNull(r(name)), "", Convert.ToString(r(name)))).ToArray()
    End Function

    <Fact>
    Public Sub DebtBookByAccountGoesPartnerByPartner()
        Dim f As New PrintReportForm()
        Dim t = Print(f, f.CmdIn, f.TxtMatk, "131", f.OptKieuMotNhieu, 1)
        Assert.Equal({"", "HD0002", "PT0003", "", "", "HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal({"KH01", "KH01", "KH01", "KH01", "KH02", "KH02", "KH02"}, Col(t, "Ma_dtpn"))
        Assert.Equal({5000000D, 4000000D, 0D, 1000000D}, {t.Rows(0)("Du"), t.Rows(3)("Du"), t.Rows(4)("Du"), t.Rows(6)("Du")}.Select(Function(x) CDec(x)))
    End Sub

    <Fact>
    Public Sub DebtBookByPartnerTakesEveryAccount()
        Dim f As New PrintReportForm2()
        Dim t = Print(f, f.Cmd_In, f.TxtMadtpn, "KH02")
        Assert.Equal({"", "HD0004", "PN0005", ""}, Col(t, "so_ct"))
        Assert.Equal({"", "1311", "331", ""}, Col(t, "Tk"))
        Assert.Equal(-3000000D, CDec(t.Rows(3)("Du")))
    End Sub

    <Fact>
    Public Sub PartnerListButtonTakesEveryPartnerOfTheAccount()
        AccountFormsTests.Seed()
        Using f As New PrintReportForm2()
            f.Show()
            f.TxtMatk.EditValue = "131"
            f.SimpleButton1.PerformClick()
            Assert.Equal({"Nhiều đối tượng", "KH01,KH02"}, {f.OptInNhieu.Text, f.TxtDsDtpnIn.Text})
        End Using
        ' A partner without lines on the account (KH01 on 331) is printed beside one with them.
        Dim p As New PrintReportForm2()
        Dim t = Print(p, p.Cmd_In, p.TxtMatk, "331", p.OptInNhieu, 1, p.TxtDsDtpnIn, "KH01,KH02")
        Assert.Equal({"KH01", "KH01", "KH02", "KH02", "KH02"}, Col(t, "Ma_dtpn"))
    End Sub

    <Fact>
    Public Sub DebtVoucherListKeepsThePartnersLinesInTheNumberRange()
        Dim f As New VoucherPrintForm2()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, tk_no, tk_co, so_tien) VALUES ('PC', 'PC0004', @p0, '642', '111', 100000)", #3/11/2026#)
        Dim t = Print(f, f.PrintButton, f.FromNumberEdit, "2", f.ToNumberEdit, "4")
        Assert.Equal({"HD0002", "PT0003", "HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal({"KH01", "KH01", "KH02", ""}, Col(t, "Ma_dtpn"))
        Assert.Equal(6000000D, CDec(t.Rows(3)("so_tien")))
    End Sub

    <Fact>
    Public Sub BookByVoucherNumberKeepsTheKindFromTheNumber()
        Dim f As New LedgerPrintForm()
        Dim t = Print(f, f.PrintButton, f.CategoryLookup, "HD", f.FromNumberEdit, "3")
        Assert.Equal({"HD0004", ""}, Col(t, "so_ct"))
        Assert.Equal(1000000D, CDec(t.Rows(1)("so_tien")))
    End Sub

    <Fact>
    Public Sub ReceiptsListTakesTheCashReceiptsWithAMonthlySubtotal()
        Dim f As New VoucherPrintForm6()
        TestDatabase.Exec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien) VALUES ('PC', 'PC0004', @p0, 'PC0004', '642', '111', 100000)", #3/11/2026#)
        Dim t = Print(f, f.PrintButton, f.PrintPaymentCheck, False, f.MonthlySubtotalCheck, True)
        Assert.Equal({"PT0003", "Cộng tháng 03/2026", "Cộng phát sinh"}, Col(t, "dien_giai"))
        Assert.Equal({3000000D, 3000000D, 3000000D}, t.Rows.Cast(Of DataRow)().Select(Function(r) CDec(r("Ps_no"))))
    End Sub

    <Fact>
    Public Sub VoucherBookByTemplateSumsTheAccountPairsInExcel()
        Dim f As New LedgerPrintForm2(), folder = NewExcelFolder()
        Print(f, f.CmdOK, f.TemplateChoice, 1, f.AccountCodeEdit, "131")
        Assert.Equal("tk_no|tk_co|so_tien|131|511|2000000.00|111|131|3000000.00|1311|511|1000000.00|Cộng|6000000.00", WorkbookText(IO.Path.Combine(folder, "chung_tu_ghi_so.xls")))
    End Sub

    <Fact>
    Public Sub DebtBalancesGoToTheGridAndToExcel()
        Dim f As New LedgerExportForm2(), folder = NewExcelFolder()
        Print(f, f.OkButton, f.Txt_MATK, "131")
        Dim t = CType(f.BalanceGrid.DataSource, DataTable)
        Assert.Equal({"KH01", "KH02", ""}, Col(t, "Ma"))
        Assert.Equal({"4000000", "1000000", "5000000"}, Col(t, "Dn_cuoi"))
        Assert.Contains("KH01|Công ty A|5000000|0|2000000|3000000|4000000|0", WorkbookText(IO.Path.Combine(folder, "so_du_cong_no_131.xls")))
    End Sub

    <Fact>
    Public Sub PrintsWithoutAnAccountWithNumbersReversedOrWithoutVouchersAreRefused()
        Dim f As New PrintReportForm()
        Assert.Null(Print(f, f.CmdIn, f.TxtMadtpn, "KH01"))
        Assert.Equal({"Chưa chọn tài khoản."}, Refusals)
        Dim g As New VoucherPrintForm2()
        Assert.Null(Print(g, g.PrintButton, g.FromNumberEdit, "5", g.ToNumberEdit, "2"))
        Assert.Equal({"Số đầu lớn hơn số cuối."}, Refusals)
        Dim h As New VoucherPrintForm6()
        Assert.Null(Print(h, h.PrintButton, h.PrintPaymentCheck, False, h.PrintReceiptCheck, False))
        Assert.Equal({"Chưa chọn phiếu thu hay phiếu chi."}, Refusals)
        Dim k As New LedgerExportForm2()
        Print(k, k.OkButton)
        Assert.Equal({"Chưa chọn tài khoản."}, Refusals)
        Assert.Null(k.BalanceGrid.DataSource)
    End Sub
End Class
