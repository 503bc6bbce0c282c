' Builds value-added-tax reports for a chosen period from the sales and purchase invoice lists.
' The Load handler fills the period controls and the tax-account lookups. Each of the three action
' buttons first validates the period through BookPeriod into Ids_Tu_ngay and Ids_Den_ngay, then
' calls List. List passes those dates, the ticked options and the chosen tax accounts to
' TaxInvoices. One button exports the lists to Excel, one exports declaration figures, and one
' reports invoices that lack a number.
Partial Public NotInheritable Class VatReportForm
    Dim Is_Thang_nao As String
    Dim Is_Khong_co_hoa_don_phat_sinh As String
    Dim Is_Chi_tiet_theo_KH As String
    Dim Es_Report_Excel_Chung As String
    Dim Is_so_chi_tiet_cong_no_phai_thu As String
    Dim Is_So_Mo_TK_Cong_no_Phai_thu As String
    Dim Is_So_Mo_TK_Cong_no_phai_tra As String
    ''' <summary>
    ''' Period bounds read by List. Every action handler passes them to BookPeriod and stops before
    ''' calling List if BookPeriod returns False.
    ''' </summary>
    Dim Ids_Tu_ngay As Date
    Dim Ids_Den_ngay As Date
    Dim Is_Dem_chi_phi_quan_ly_doanh_nghiep As String
    Dim Is_TK_Mat_Hang As String
    Dim Cnn As System.Data.SqlClient.SqlConnection
    Dim Cnn2 As System.Data.SqlClient.SqlCommand
    Dim Ketnoiexcel As System.Data.OleDb.OleDbDataAdapter
    Dim Ketnoiexcel1 As System.Data.OleDb.OleDbDataAdapter
    Dim Kq As DataTable 'Dataview: Show dữ liệu ở dưới lưới
    Dim Kq1 As DataTable
    Dim Chuoi_Ket_noi_exel As String
    Dim cnpb As OleDb.OleDbConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Every handler is attached once per form instance here, so none of the event methods
        ' below needs a Handles clause.
        AddHandler Me.FormClosing, AddressOf VatReportForm_FormClosing
        AddHandler Me.Load, AddressOf VatReportForm_Load
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ExportExcelButton.Click, AddressOf ExportExcelButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler NoteInLookUp.KeyDown, AddressOf NoteInLookUp_KeyDown
        AddHandler UpdateHtkkButton.Click, AddressOf UpdateHtkkButton_Click
        AddHandler ExtensionCheck.CheckedChanged, AddressOf ExtensionCheck_CheckedChanged
        AddHandler TestButton.Click, AddressOf TestButton_Click
        AddHandler InTaxCheck.CheckedChanged, AddressOf InTaxCheck_CheckedChanged
    End Sub

    Private Sub VatReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
        ' Each lookup is filled only with dmtk accounts whose Tk begins with the prefix in its
        ' LIKE pattern, ordered by account code.
        AccFill(OutTaxAccountLookUp, "SELECT Tk, Ten_tk FROM dmtk WHERE Tk LIKE '333%' ORDER BY Tk")
        AccFill(InTaxAccountLookUp, "SELECT Tk, Ten_tk FROM dmtk WHERE Tk LIKE '133%' ORDER BY Tk")
        ' The purchase tax-account lookup starts disabled and is enabled only while InTaxCheck is
        ' ticked, through InTaxCheck_CheckedChanged.
        OutInvoiceCheck.Checked = True : InInvoiceCheck.Checked = True : InTaxAccountLookUp.Enabled = False
        PeriodRadioGroup.SelectedIndex = 0 : txt_PP_GTGT.Text = "Khấu trừ"
    End Sub

    Private Sub VatReportForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' The connection is disposed only if one was created; closing the form without it does
        ' nothing.
        If Cnn IsNot Nothing Then Cnn.Dispose()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub NoteInLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExtensionCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ExtensionReasonCombo.Enabled = ExtensionCheck.Checked
    End Sub

    Private Sub InTaxCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        InTaxAccountLookUp.Enabled = InTaxCheck.Checked
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes focus straight on, so the progress bar never keeps the cursor.
        ExportExcelButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The sales or purchase invoices of the period, VAT on the account chosen, the goods less the discount when ticked.</summary>
    Private Function List(ByVal purchases As Boolean) As DataTable
        ' For purchases with InTaxCheck unticked, the account passed is "" rather than the
        ' lookup's value. For sales, the OutTaxAccountLookUp value is always passed. The discount
        ' flag comes from DiscountInCheck for purchases and DiscountOutCheck for sales.
        Return TaxInvoices(Ids_Tu_ngay, Ids_Den_ngay, purchases, Nothing, If(purchases, If(InTaxCheck.Checked, AccValue(InTaxAccountLookUp), ""), AccValue(OutTaxAccountLookUp)), If(purchases, DiscountInCheck, DiscountOutCheck).Checked)
    End Function

    ''' <summary>The lists ticked (sales, purchases) into Excel, a workbook each; refused when none is ticked.</summary>
    Private Sub ExportExcelButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' With neither list ticked, the user is warned and nothing is queried or exported.
        If Not OutInvoiceCheck.Checked AndAlso Not InInvoiceCheck.Checked Then MsgBox("Chọn bảng kê bán ra hoặc mua vào.", MsgBoxStyle.Exclamation) : Return
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ids_Tu_ngay, Ids_Den_ngay, Nothing) Then Return
        ' The same xl variable is handed to both AccExcel calls below, so a second export receives
        ' whatever the first left in it.
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        If OutInvoiceCheck.Checked Then AccExcel(xl, List(False), "bang_ke_ban_ra")
        If InInvoiceCheck.Checked Then AccExcel(xl, List(True), "bang_ke_mua_vao")
        ' Filling the bar marks the end of the export for the user.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    ''' <summary>The declaration's figures for the tax program: goods and VAT sold and bought, VAT to pay, into Excel.</summary>
    Private Sub UpdateHtkkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ids_Tu_ngay, Ids_Den_ngay, Nothing) Then Return
        ' Only the last row of each list is read for tien_hang and tien_thue. An empty list makes
        ' Last() throw InvalidOperationException before anything is exported.
        Dim sold = List(False).Rows.Cast(Of DataRow)().Last(), bought = List(True).Rows.Cast(Of DataRow)().Last()
        Dim t As New DataTable
        t.Columns.Add("Chi_tieu") : t.Columns.Add("Gia_tri", GetType(Decimal))
        t.Rows.Add("Hàng hoá, dịch vụ mua vào", bought("tien_hang")) : t.Rows.Add("Thuế GTGT được khấu trừ", bought("tien_thue"))
        t.Rows.Add("Hàng hoá, dịch vụ bán ra", sold("tien_hang")) : t.Rows.Add("Thuế GTGT đầu ra", sold("tien_thue"))
        ' Output tax minus input tax. For example, 50,000,000 sold and 30,000,000 bought gives
        ' 20,000,000. A larger purchase figure yields a negative value.
        t.Rows.Add("Thuế GTGT phải nộp", CDec(sold("tien_thue")) - CDec(bought("tien_thue")))
        Dim xl As Microsoft.Office.Interop.Excel.Application = Nothing
        AccExcel(xl, t, "to_khai_htkk")
    End Sub

    ''' <summary>Checks the period's VAT invoices: those without an invoice number are named.</summary>
    Private Sub TestButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Ids_Tu_ngay, Ids_Den_ngay, Nothing) Then Return
        ' Sales and purchase rows are checked together. A row counts only when so_ct is not null
        ' and so_hoadon is blank, and a null so_hoadon also counts because Convert.ToString turns
        ' DBNull into "". The matching so_ct values are collected.
        Dim missing = List(False).Rows.Cast(Of DataRow)().Concat(List(True).Rows.Cast(Of DataRow)()).Where(Function(r) Not IsDBNull(r("so_ct")) AndAlso Convert.ToString(r("so_hoadon")).Trim() = "").Select(Function(r) CStr(r("so_ct"))).ToList()
        ' An empty result shows a confirmation; otherwise the document numbers are listed,
        ' separated by commas.
        MsgBox(If(missing.Count = 0, "Các hoá đơn đều có số.", "Chưa có số hoá đơn: " & String.Join(", ", missing)), MsgBoxStyle.Information)
    End Sub

End Class
