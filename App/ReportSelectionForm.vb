' A form for choosing stock accounts, revenue accounts, warehouses, customers and a period, then
' printing goods issued with their quantity, cost and revenue. On load it fills the two code
' pickers, sets the options to their first entries and fills both account boxes. The list buttons
' append the picked code to a comma-separated field, and the check-all boxes clear that field.
' CmdOk_Click reads those fields and the option groups, builds a filter and a grouping, runs
' StockIssues and hands the table to AccReport. The warehouse and customer fields are the state
' shared between the list buttons, the check-all handlers and CmdOk_Click.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraEditors.Controls
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public NotInheritable Class ReportSelectionForm

    Private cnnOpen As SqlConnection
    Private cmdExec As SqlCommand
    Private myExcel As Excel.Application
    Private myBook As Excel.Workbook
    Dim myPath As String
    Dim Tenfile As String
    Dim Chon_tk_trennhom_ve_kho As String
    Dim Chon_tk_xuathang As String
    Dim Chon_tk_doanhthu As String
    Dim Chon_tk_ktdm As String
    Dim Ngay_thang_nam_HT As Date
    Dim Ngay_Truoc_Tu_Ngay As Date
    Dim Ngay_Dau_Thang_Tu_Ngay As Date
    Dim Dim_StrTable_Name As String
    Dim strTenFileThamChieu As String
    Dim Dim_Strmahang As String
    ''' <summary>
    ''' Comma-separated warehouse codes built up by CmdListMaKho_Click and reset to "" when
    ''' CheckAllMaKho is checked.
    ''' </summary>
    Dim Dim_Strma_kho As String
    ''' <summary>
    ''' Comma-separated customer codes, kept the same way as Dim_Strma_kho but through
    ''' CmdListMakh_Click and Check_all_MaKh.
    ''' </summary>
    Dim Dim_Strmakh As String
    Dim Dim_Strmanhom As String
    Dim Dim_Strmasonhom As String
    Dim Dim_Strmahang_to As String
    Dim Dim_Strma_kho_to As String
    Dim Dim_Strmakh_to As String
    Dim Dim_Strmanhom_to As String
    Dim Dim_Strmasonhom_to As String
    Dim Dim_Strngay_lapbt_tu As String
    Dim Dim_Strngay_lapbt_den As String
    ''' <summary>
    ''' Holds only the comma-joined grouping columns passed to StockIssues, not a whole statement.
    ''' </summary>
    Dim StrSQL As String
#Region "KHAI BAO BIEN GLOBALS"
    Dim Dim_strtungay As String
    Dim Dim_strdenngay As String
#End Region
    Dim intMaphieu As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Events are wired here by hand; a handler left out of this list never runs.
        AddHandler Me.FormClosing, AddressOf ReportSelectionForm_FormClosing
        AddHandler Me.Load, AddressOf ReportSelectionForm_Load
        AddHandler CmdChonTkDoanhthu.Click, AddressOf CmdChonTkDoanhthu_Click
        AddHandler CboMakh.KeyDown, AddressOf CboMakh_KeyDown
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdChonTkXuatkho.Click, AddressOf CmdChonTkXuatkho_Click
        AddHandler CmdHelp.Click, AddressOf CmdHelp_Click
        AddHandler CmdListMakh.Click, AddressOf CmdListMakh_Click
        AddHandler CmdListMaKho.Click, AddressOf CmdListMaKho_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler CheckAllMaKho.CheckedChanged, AddressOf CheckAllMaKho_CheckedChanged
        AddHandler Check_all_MaKh.CheckedChanged, AddressOf Check_all_MaKh_CheckedChanged
        AddHandler CmdGetAllTkhh.Click, AddressOf CmdGetAllTkhh_Click
        AddHandler CmdGetAllTkdt.Click, AddressOf CmdGetAllTkdt_Click
    End Sub

    Private Sub ReportSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(Cbo_Ma_kho, SqlWarehouses) : AccFill(CboMakh, SqlCustomers)
        OptChonMauIn.SelectedIndex = 0 : OptChonInMaKho.SelectedIndex = 0 : OptChonInMakh.SelectedIndex = 0
        ' If this changes a box's value, its CheckedChanged handler also clears the matching code
        ' list, label and picker.
        CheckAllMaKho.Checked = True : Check_all_MaKh.Checked = True
        ' Calls the revenue-account button handler directly so the revenue box starts filled, just
        ' as the stock box does.
        TxtDstkKtdm.Text = StockAccountList() : CmdGetAllTkdt_Click(sender, e)
        AccInitPeriod(txt_thang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub ReportSelectionForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnnOpen IsNot Nothing Then cnnOpen.Dispose()
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(txt_thang, TxtTuNgay, TxtDenNgay)
    End Sub

    Private Sub CboMakh_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtNgayIn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtDenNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_thang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTuNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CmdOk.Focus()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub CmdHelp_Click(ByVal sender As Object, ByVal e As EventArgs)
        MsgBox("Số lượng và giá vốn xuất từ các TK kho, doanh thu từ các TK doanh thu của cùng vật tư và khách hàng; theo kho và khách hàng đã chọn (trống: tất cả).", MsgBoxStyle.Information)
    End Sub

    Private Sub CmdChonTkXuatkho_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(TxtDstkKtdm)
    End Sub

    Private Sub CmdGetAllTkhh_Click(ByVal sender As Object, ByVal e As EventArgs)
        TxtDstkKtdm.Text = StockAccountList()
    End Sub

    Private Sub CmdChonTkDoanhthu_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(TxtDstkDoanhthu)
    End Sub

    ''' <summary>The revenue accounts (51x) that the vouchers credit.</summary>
    Private Sub CmdGetAllTkdt_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Takes each distinct credit account in Ct that starts with 51, sorted, and joins them
        ' with commas, for example "5111,5113".
        TxtDstkDoanhthu.Text = String.Join(",", AccQuery("SELECT DISTINCT tk_co FROM Ct WHERE tk_co LIKE '51%' ORDER BY tk_co", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    Private Sub CmdListMaKho_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' An empty pick returns early, so no stray comma is added to the list.
        If AccValue(Cbo_Ma_kho) = "" Then Return
        ' The first pick gives "K1" and the next "K1,K2". Unchecking "all" makes CmdOk_Click use
        ' the list, and the uncheck itself does nothing because the handler returns early.
        Dim_Strma_kho = If(Dim_Strma_kho = "", "", Dim_Strma_kho & ",") & AccValue(Cbo_Ma_kho) : CheckAllMaKho.Checked = False
        LblMatk.Text = "Mã kho: " & Dim_Strma_kho
    End Sub

    Private Sub CmdListMakh_Click(ByVal sender As Object, ByVal e As EventArgs)
        If AccValue(CboMakh) = "" Then Return
        Dim_Strmakh = If(Dim_Strmakh = "", "", Dim_Strmakh & ",") & AccValue(CboMakh) : Check_all_MaKh.Checked = False
        LblMadtpn.Text = "Khách hàng: " & Dim_Strmakh
    End Sub

    Private Sub CheckAllMaKho_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Acts only on checking; unchecking, as the list buttons do, must keep the built-up list.
        If Not CheckAllMaKho.Checked Then Return
        Dim_Strma_kho = "" : LblMatk.Text = "Mã kho" : Cbo_Ma_kho.EditValue = Nothing
    End Sub

    Private Sub Check_all_MaKh_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Check_all_MaKh.Checked Then Return
        Dim_Strmakh = "" : LblMadtpn.Text = "Khách hàng" : CboMakh.EditValue = Nothing
    End Sub

    ''' <summary>Print: the goods issued (quantity, cost) and their revenue, by warehouse and customer (or with either merged), in the order of the template.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs)
        Chon_tk_xuathang = TxtDstkKtdm.Text.Trim() : Chon_tk_doanhthu = TxtDstkDoanhthu.Text.Trim()
        ' Stock accounts are required, while the revenue accounts may be left empty.
        If Chon_tk_xuathang = "" Then MsgBox("Chưa chọn tài khoản kho.", MsgBoxStyle.Exclamation) : Return
        Dim d1, d2 As Date, a As New List(Of Object)
        ' BookPeriod fills d1 and d2; when it returns False the print stops with nothing run.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, d1, d2, Nothing) Then Return
        ' Precedence: "all" checked gives "", else the built-up list, else the picker's current
        ' value. So unchecked "all", an empty list and picker K3 filter on "K3".
        Dim kho = If(CheckAllMaKho.Checked, "", If(Dim_Strma_kho <> "", Dim_Strma_kho, AccValue(Cbo_Ma_kho)))
        Dim kh = If(Check_all_MaKh.Checked, "", If(Dim_Strmakh <> "", Dim_Strmakh, AccValue(CboMakh)))
        ' Both helpers add their values to the same list a, which goes on to StockIssues together
        ' with the combined condition w.
        Dim w = StockCondition(a, Chon_tk_xuathang, kho) & StockIn("s.ma_kh", kh, a)
        ' Option 1 puts customer before warehouse; otherwise warehouse comes first. A key is
        ' dropped when its own option is at index 1. Example: layout 0 with the customer option at
        ' 1 leaves only s.ma_kho, so StrSQL becomes "s.ma_kho, s.ma_vt".
        Dim keys = If(OptChonMauIn.SelectedIndex = 1, {"s.ma_kh", "s.ma_kho"}, {"s.ma_kho", "s.ma_kh"}).Where(Function(k) Not (k = "s.ma_kho" AndAlso OptChonInMaKho.SelectedIndex = 1) AndAlso Not (k = "s.ma_kh" AndAlso OptChonInMakh.SelectedIndex = 1))
        StrSQL = String.Join(", ", keys.Concat({"s.ma_vt"}))
        Dim t = StockIssues(d1, d2, w, a, StrSQL, Chon_tk_doanhthu)
        ' Built from the same keys, so the report's leading columns follow the grouping order.
        ' Each entry packs a field name, a caption and a number separated by "|".
        Dim cols = keys.Select(Function(k) If(k = "s.ma_kho", "ma_kho|Kho|60", "ma_kh|Khách hàng|80")).Concat({"ma_vt|Vật tư|70", "Ten_vt|Tên vật tư|160", "Sl_co|Số lượng|70", "Ps_co|Giá vốn|90", "Doanh_thu|Doanh thu|90"}).ToArray()
        ' The period text is built from d1, d2 and the print date in TxtNgayIn.
        AccReport("SỔ HÀNG HOÁ THEO KHO VÀ KHÁCH HÀNG", AccPeriod(d1, d2, AccDate(TxtNgayIn)), t, cols)
    End Sub
End Class
