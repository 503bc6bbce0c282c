Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core


''' <summary>
''' The designer half of this class supplies the Form base type, the controls and Dispose. This half
''' holds the working state and the event wiring.
''' </summary>
Public NotInheritable Class LedgerExportForm2

#Region " Var and so on "
    Private sqlConnect As SqlConnection
    Private sqlComm As SqlCommand
    Private sqlDta As SqlDataAdapter
    Private sqlDta1 As SqlDataAdapter
    Private sqlDta2 As SqlDataAdapter
    ''' <summary>
    ''' Holds the last balance table built by OkButton_Click. That same table is both the grid's
    ''' source and the data given to AccExcel.
    ''' </summary>
    Private tmpTable As DataTable
    Private tmpTable2 As DataTable
    Private tmpTable3 As DataTable
    Private tmpTable4 As DataTable
    Private stt_rec, stt_rec_de, stt_rec0, stt_rec1 As String
    Private userid, matt, tt, so_the_tt, Type_inso, SOBrilevex, So_quyen As String
    Private Ma_qs, Ten_qs, temp, SoHD, SoTV, MA_KQ, ty_len, So_khe_uoc, Diengiai, ty_le As String
    Private Ma_SP, Ma_CT, Ma_KMP, Ma_DV, Ma_SP_KM, Ngay_kh1, Ngay_kh2, da_fs_dh As String
    Private Stt_Rec_Tu, Stt_Rec_Den, so_hd, Ten_hd As String
    Private I, tu_sos, den_sos As Integer
    ''' <summary>
    ''' TuNgay_ and DenNgay_ are the period bounds handed to BookPeriod and then to AccBalances.
    ''' </summary>
    Private TuNgay_, DenNgay_, Tu_ngay As Date
    Private lan_truoc, so_the As Double
    Private sl, htien, Thue, tgth, tht, tv1, tv2, tvat, tC_Chu, tC_So As Double
    Private so_tt_kq, j, so_luong_do, PageNumber, So_quyen_tong, Ghichu, vkhau1, vkhau2, t As String
    Dim xls As Excel.Application
    Dim xlb As Excel.Workbook
    Private xlsheet As Excel.Worksheet, xlsheet1 As Excel.Worksheet, xlsheet2 As Excel.Worksheet
    Private started_program As Boolean
#End Region

    ''' <summary>
    ''' InitializeComponent must run first because it creates the controls. AddHandler on a control
    ''' field that is still Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Events are wired here rather than with Handles clauses. A method that also carried a
        ' Handles clause for the same event would run twice per event.
        AddHandler Me.FormClosed, AddressOf LedgerExportForm2_FormClosed
        AddHandler Me.KeyDown, AddressOf LedgerExportForm2_KeyDown
        AddHandler Me.Load, AddressOf LedgerExportForm2_Load
        AddHandler BalanceGrid.KeyDown, AddressOf BalanceGrid_KeyDown
        ' Handlers attach only after InitializeComponent, so values the designer code assigns do
        ' not raise EditValueChanged. Only changes made later, in Load or by the user, reach these
        ' handlers.
        AddHandler MonthCombo.EditValueChanged, AddressOf MonthCombo_EditValueChanged
        AddHandler MonthCombo.Enter, AddressOf MonthCombo_Enter
        AddHandler VoucherCodeLookup.EditValueChanged, AddressOf VoucherCodeLookup_EditValueChanged
        AddHandler VoucherCodeLookup.Enter, AddressOf VoucherCodeLookup_Enter
        AddHandler ContractNoLookup.EditValueChanged, AddressOf ContractNoLookup_EditValueChanged
        AddHandler ContractNoLookup.Enter, AddressOf ContractNoLookup_Enter
        AddHandler DocNoLookup.EditValueChanged, AddressOf DocNoLookup_EditValueChanged
        AddHandler DocNoLookup.Enter, AddressOf DocNoLookup_Enter
        AddHandler DebtCodeLookup.Enter, AddressOf DebtCodeLookup_Enter
        AddHandler DebtCodeLookup.KeyDown, AddressOf DebtCodeLookup_KeyDown
        AddHandler DebtCodeLookup.EditValueChanged, AddressOf DebtCodeLookup_EditValueChanged
        AddHandler Txt_MATK.KeyDown, AddressOf Txt_MATK_KeyDown
        AddHandler Txt_MATK.EditValueChanged, AddressOf Txt_MATK_EditValueChanged
        AddHandler BudgetCodeLookup.Enter, AddressOf BudgetCodeLookup_Enter
        AddHandler BudgetCodeLookup.KeyDown, AddressOf BudgetCodeLookup_KeyDown
        AddHandler BudgetCodeLookup.EditValueChanged, AddressOf BudgetCodeLookup_EditValueChanged
        AddHandler CostCodeLookup.Enter, AddressOf CostCodeLookup_Enter
        AddHandler CostCodeLookup.KeyDown, AddressOf CostCodeLookup_KeyDown
        AddHandler CostCodeLookup.EditValueChanged, AddressOf CostCodeLookup_EditValueChanged
        AddHandler LotLookup.Enter, AddressOf LotLookup_Enter
        AddHandler LotLookup.EditValueChanged, AddressOf LotLookup_EditValueChanged
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub LedgerExportForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The account lookup is filled at load, unlike the other lookups, which wait to be
        ' entered.
        AccFill(Txt_MATK, SqlAccounts)
        ' The first radio item is the default, so AccBalances receives False until the user picks
        ' the second.
        CashInRadio.SelectedIndex = 0
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    ''' <summary>
    ''' The null-conditional lets the form close without error when no connection was ever assigned.
    ''' </summary>
    Private Sub LedgerExportForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        sqlConnect?.Dispose()
    End Sub

    Private Sub LedgerExportForm2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>A lookup is filled from its catalog the first time it is entered.</summary>
    Private Sub Fill(ByVal lookup As DevExpress.XtraEditors.GridLookUpEdit, ByVal sql As String)
        ' The catalog query runs once per lookup for the life of the form. Later entries reuse the
        ' same table, so rows added to the database meanwhile are not seen until the form is
        ' reopened.
        If lookup.Properties.DataSource Is Nothing Then AccFill(lookup, sql)
    End Sub

    ''' <summary>A choice changed: the balances shown no longer fit it; the box (when given) shows the chosen row's second column.</summary>
    Private Sub Changed(Optional ByVal lookup As DevExpress.XtraEditors.GridLookUpEdit = Nothing, Optional ByVal box As Control = Nothing)
        ' Clearing the grid on every choice means it never shows balances computed under old
        ' filters. The user must press OK again.
        BalanceGrid.DataSource = Nothing
        ' Lookups called without a box, namely voucher, invoice, job, production order and lot,
        ' stop here.
        If box Is Nothing Then Return
        ' TryCast yields Nothing when the source is not a DataTable, and the box is then blanked.
        Dim t = TryCast(lookup.Properties.DataSource, DataTable)
        ' A negative SelectedIndex, for a cleared or unmatched value, blanks the box. For a
        ' contract, the second column is Ma_kh, so the box shows the customer code.
        box.Text = If(t Is Nothing OrElse lookup.SelectedIndex < 0, "", Convert.ToString(lookup.Properties.View.GetFocusedRowCellValue(t.Columns(1).ColumnName)))
    End Sub

    Private Sub MonthCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs on each month change, including any made during Load, since the handlers are wired
        ' by then.
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub MonthCombo_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting the whole text lets a typed month replace the old one.
        MonthCombo.SelectAll()
    End Sub

    Private Sub VoucherCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Voucher kinds give two columns, but since Changed gets no box here, the name appears
        ' only in the dropdown.
        Fill(VoucherCodeLookup, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
    End Sub

    Private Sub ContractNoLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Fill(ContractNoLookup, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
    End Sub

    Private Sub DocNoLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' DISTINCT over entry rows with non-empty numbers gives one row per invoice number already
        ' used in Ct. The result has a single column, which is safe only because Changed never
        ' reads Columns(1) for this lookup.
        Fill(DocNoLookup, "SELECT DISTINCT so_hoadon FROM Ct WHERE so_hoadon <> '' ORDER BY so_hoadon")
    End Sub

    Private Sub DebtCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Fill(DebtCodeLookup, SqlPartners)
    End Sub

    Private Sub BudgetCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Fill(BudgetCodeLookup, "SELECT DISTINCT ma_vv FROM Ct WHERE ma_vv <> '' ORDER BY ma_vv")
    End Sub

    Private Sub CostCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Fill(CostCodeLookup, "SELECT DISTINCT lenhsx FROM Ct WHERE lenhsx <> '' ORDER BY lenhsx")
    End Sub

    Private Sub LotLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Fill(LotLookup, "SELECT Solo, Madm FROM ktdmlo ORDER BY Solo")
    End Sub

    Private Sub Txt_MATK_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The box shows the chosen account's second column, the value read in Changed.
        Changed(Txt_MATK, FirstTextEdit)
    End Sub

    Private Sub DebtCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed(DebtCodeLookup, SecondTextEdit)
    End Sub

    Private Sub ContractNoLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed(ContractNoLookup, ThirdTextEdit)
    End Sub

    Private Sub VoucherCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' With no arguments, Changed only clears the grid.
        Changed()
    End Sub

    Private Sub DocNoLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed()
    End Sub

    Private Sub BudgetCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed()
    End Sub

    Private Sub CostCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed()
    End Sub

    Private Sub LotLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Changed()
    End Sub

    Private Sub BalanceGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The grid and four lookups share the same Enter-key handling.
        AccEnterTab(e)
    End Sub

    Private Sub DebtCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Txt_MATK_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub BudgetCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CostCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' The partners' balances on the account (with its sub-accounts) for the period, under the codes chosen (partner, voucher
    ''' kind, contract, invoice, job, production order, lot): into the grid and into an Excel workbook.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim tk = AccValue(Txt_MATK)
        ' An account is required, and every filter below depends on it. An empty value ends the
        ' click with a warning before any query runs.
        If tk = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' A False result from BookPeriod ends the click. Otherwise TuNgay_ and DenNgay_ are the
        ' period bounds passed to AccBalances below.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, TuNgay_, DenNgay_, Nothing) Then Return
        ' The list a is built alongside w by AccArg, and the two travel together into AccBalances,
        ' so each condition must be added through AccArg in step with its text. The trailing %
        ' makes the account include its sub-accounts: 131 matches 131, 1311 and 13111. Rows with
        ' an empty partner code are dropped.
        Dim a As New List(Of Object), w = " AND s.Tk LIKE " & AccArg(a, tk & "%") & " AND s.Ma_dtpn <> ''"
        ' Each pair is a fixed column name and the chosen value, and an empty value adds no
        ' condition. For example, choosing contract HD01 appends " AND s.so_hop_dong = " followed
        ' by the text AccArg returns for HD01.
        For Each f In {({"s.Ma_dtpn", AccValue(DebtCodeLookup)}), ({"s.ma_ct", AccValue(VoucherCodeLookup)}), ({"s.so_hop_dong", AccValue(ContractNoLookup)}), ({"s.so_hoadon", AccValue(DocNoLookup)}), ({"s.ma_vv", AccValue(BudgetCodeLookup)})}
            If f(1) <> "" Then w &= " AND " & f(0) & " = " & AccArg(a, f(1))
        Next
        ' These two codes are matched through Ct rows that share s.Id rather than through a column
        ' of s. A production order and a lot chosen together must both hold for the same Id.
        For Each f In {({"lenhsx", AccValue(CostCodeLookup)}), ({"so_lo", AccValue(LotLookup)})}
            If f(1) <> "" Then w &= " AND s.Id IN (SELECT Id FROM Ct WHERE " & f(0) & " = " & AccArg(a, f(1)) & ")"
        Next
        ' Rows are grouped by partner code. The LEFT JOIN keeps partners that are missing from
        ' dmdtpn, which get an empty name. The last argument is True only when the second radio
        ' item is selected.
        tmpTable = AccBalances(TuNgay_, DenNgay_, "s.Ma_dtpn", "d.Ten_dtpn", " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", w, a, CashInRadio.SelectedIndex = 1)
        ' ToList copies the matching columns first, because removing from Columns while
        ' enumerating it would throw InvalidOperationException. After this step neither the grid
        ' nor the workbook has any Sl_ column.
        For Each c In tmpTable.Columns.Cast(Of DataColumn)().Where(Function(x) x.ColumnName.StartsWith("Sl_")).ToList()
            tmpTable.Columns.Remove(c)
        Next
        BalanceGrid.DataSource = tmpTable
        AccGridColumns(BalanceGridView, BalanceColumns)
        ' The workbook name carries the account, so account 131 gives so_du_cong_no_131.
        AccExcel(xls, tmpTable, "so_du_cong_no_" & tk)
        ' The bar is set to full only after the grid and the workbook are done, so a failure
        ' earlier leaves it short.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class
