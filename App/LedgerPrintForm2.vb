Imports System.Data.SqlClient
Partial Public NotInheritable Class LedgerPrintForm2
    ''' <summary>
    ''' Field initializers run before the constructor body, so these read-only strings are loaded
    ''' from the resource table once per form instance, before any control exists.
    ''' </summary>
    Private ReadOnly t_sTitle As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118192))
    Private ReadOnly pi_sTen_Cuc_Thue As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118196))
    Private ReadOnly pi_sCQ_QD As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118200))
    Private ReadOnly pi_sSo_GPKD As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118204))
    Private ReadOnly pi_sDChi_TChinh As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118208))
    Private ReadOnly pi_sDien_thoai As String = ResourceTextLoader.GetString(LocalizedStrings.Table, ConstantChecks.GetConstant(1118212))
    Private cnnConnect As SqlConnection
    Private cmmCommand As SqlCommand
#Region "Khai bao bien"
    ''' <summary>
    ''' Until assigned, these dates hold DateTime.MinValue.
    ''' </summary>
    Dim ngay_bd, ngay_kt, ngay_ks As DateTime
    Dim User, ServerName As String

#End Region


#Region "Phuong thuc dung Excel"
    Private m_objExcelApp As Microsoft.Office.Interop.Excel.Application
    Private m_objBooks As Microsoft.Office.Interop.Excel.Workbook

#End Region

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, since the controls are Nothing
        ' until it runs and AddHandler on them would throw.
        AddHandler Me.FormClosed, AddressOf LedgerPrintForm2_FormClosed
        AddHandler Me.KeyDown, AddressOf LedgerPrintForm2_KeyDown
        AddHandler Me.Load, AddressOf LedgerPrintForm2_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountCodeEdit.KeyDown, AddressOf AccountCodeEdit_KeyDown
    End Sub

    Private Sub LedgerPrintForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Each row pairs a voucher code with its name, sorted by code; CmdOK_Click reads the
        ' chosen code through AccValue and uses it as the voucher-kind filter.
        AccFill(VoucherCodeLookup, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        ' Index 0 gives the line-by-line journal, and CmdOK_Click treats index 1 as the summary
        ' grouped by debit and credit account.
        TemplateChoice.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub LedgerPrintForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The null-conditional call lets the form close even when no command object was ever
        ' created.
        cmmCommand?.Dispose()
    End Sub

    Private Sub LedgerPrintForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Escape closes the form the same way the exit button does.
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Picking a month re-derives the from and to dates in the two date edits.
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' All four edit boxes share this Enter-key handling through AccEnterTab.
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountCodeEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' When tabbing reaches the progress bar, focus moves on to the OK button.
        CmdOK.Select()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' The book of the template chosen for the period's vouchers (on the account, with its sub-accounts, and of the kind,
    ''' when given): the journal's lines, or their sums by debit and credit account; to Excel, or to the screen when asked.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' If BookPeriod returns False, nothing is queried; otherwise the three date fields passed
        ' to it are the period used below.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, ngay_bd, ngay_kt, ngay_ks) Then Return
        ' The list a collects the query's parameter values, and each AccArg call adds one value to
        ' it and returns the text placed in the SQL.
        Dim a As New List(Of Object), tk = AccountCodeEdit.Text.Trim(), kind = AccValue(VoucherCodeLookup)
        ' With account 131, both sides match LIKE 131%, so a voucher on 1311 as debit or as credit
        ' is kept; an empty account or voucher kind adds no condition.
        Dim w = If(tk = "", "", " AND (c.tk_no LIKE " & AccArg(a, tk & "%") & " OR c.tk_co LIKE " & AccArg(a, tk & "%") & ")") & If(kind = "", "", " AND c.ma_ct = " & AccArg(a, kind))
        ' Each column spec reads field|header|width, so "so_tien|Số tiền|100" shows so_tien under
        ' that header at width 100.
        Dim t = DebtVouchers(ngay_bd, ngay_kt, w, a, 0, 0), cols = {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|200", "tk_no|TK nợ|50", "tk_co|TK có|50", "so_tien|Số tiền|100"}
        If TemplateChoice.SelectedIndex = 1 Then
            Dim s As New DataTable
            s.Columns.Add("tk_no") : s.Columns.Add("tk_co") : s.Columns.Add("so_tien", GetType(Decimal))
            ' Rows whose so_ct is null are left out, and the rest are grouped on the pair
            ' "tk_no|tk_co", so all lines booked 131 against 511 share the key "131|511".
            For Each g In t.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("so_ct"))).GroupBy(Function(r) CStr(r("tk_no")) & "|" & CStr(r("tk_co")))
                s.Rows.Add(g.First()("tk_no"), g.First()("tk_co"), g.Sum(Function(r) CDec(r("so_tien"))))
            Next
            ' The closing "Cộng" row takes its amount from the last row of t rather than from the
            ' group sums.
            s.Rows.Add(Nothing, "Cộng", t.Rows(t.Rows.Count - 1)("so_tien"))
            ' Skipping the first three specs leaves tk_no, tk_co and so_tien, which are exactly
            ' the columns of s.
            t = s : cols = cols.Skip(3).ToArray()
        End If
        ProgressBar.Position = ProgressBar.Properties.Maximum
        Dim title = TemplateChoice.Properties.Items(TemplateChoice.SelectedIndex).Description
        If OptionCheck.Checked Then AccReport(title.ToUpper(), AccPeriod(ngay_bd, ngay_kt, ngay_ks, If(tk = "", "", " - TK " & tk)), t, cols) : Return
        ' The sheet name follows the template, so the summary and the journal export under
        ' different names.
        AccExcel(m_objExcelApp, t, If(TemplateChoice.SelectedIndex = 1, "chung_tu_ghi_so", "so_nhat_ky_chung"))
        ' The workbook is read only after AccExcel returns, taking whatever workbook the Excel
        ' application has active then.
        m_objBooks = m_objExcelApp.ActiveWorkbook
    End Sub
End Class
