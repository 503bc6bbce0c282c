Imports System.ComponentModel
Imports ADODB
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public NotInheritable Class WarehouseStockExportForm
    ''' <summary>
    ''' Disposed in FormClosing only when it has been set, so closing the form without it ever being
    ''' set raises no error.
    ''' </summary>
    Private sqlConn As SqlConnection
    Private sqlCommand As SqlCommand
    Private excelApp As Excel.Application
    Private Workbook As Excel.Workbook

    Private m_v_madt As String
    Private m_v_tk As String
    Private m_v_dmuc As String
    Private m_v_kyhieu_hoadon As String
    Private m_v_ma_kh As String
    Private m_v_ma_kho As String
    Private m_date_tu_ngay As Date
    Private m_date_den_ngay As Date
    Private m_Date_ngay_in As Date
    Private Mkhd As String
    Private m_str_thang As String
    Private m_str_tu_ngay As String
    Private m_str_den_ngay As String

    Private m_str_kyhieu_hoadon_xuatkho As String
    Private m_str_dmuc_xuatkho As String
    Private m_str_ma_ct As String
    Private parm_ma_tt As String
    Private parm_ngay_ct As String
    Private parm_ma_kh As String
    Private parm_ma_kho As String

    Private parm_tu_ngay As String
    Private parm_den_ngay As String

    Private m_int_cout_ma_khd As Int32

    Private m_str_list_chontkxk As String
    Private m_str_list_chontkktdm As String

    Private m_str_list_madtpn As String

    ''' <summary>
    ''' Customers added one at a time with CmdListMakh; in CmdOk_Click this list takes precedence
    ''' over the single value in CboMakh, and it is cleared whenever CheckAllMaKh is checked again.
    ''' </summary>
    Private m_Listmadtpn As List(Of String)
    ''' <summary>
    ''' Warehouses added one at a time with CmdListMaKho, used the same way as the customer list but
    ''' for CboMaKho and CheckAllMaKho.
    ''' </summary>
    Private m_Listmakho As List(Of String)
    Private m_str_list_dtpn As String

    ''' <summary>
    ''' The lists and the empty string are set before InitializeComponent and before any handler is
    ''' attached, so no event handler in this form can see them as Nothing.
    ''' </summary>
    Public Sub New()
        m_Listmadtpn = New List(Of String)
        m_Listmakho = New List(Of String)

        m_str_list_dtpn = String.Empty

        ' This call is required by the designer.
        InitializeComponent()

        ' Handlers are attached only after InitializeComponent because the control fields are
        ' Nothing until then, and AddHandler on them would throw a NullReferenceException. Load is
        ' wired here in the constructor so it is in place before the form is first shown.
        AddHandler FormClosing, AddressOf WarehouseStockExportForm_FormClosing
        AddHandler Load, AddressOf WarehouseStockExportForm_Load
        AddHandler CboMakh.KeyDown, AddressOf CboMakh_KeyDown
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler CmdChonTkXuatkho.Click, AddressOf CmdChonTkXuatkho_Click
        AddHandler CmdListMakh.Click, AddressOf CmdListMakh_Click
        AddHandler CmdListMaKho.Click, AddressOf CmdListMaKho_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CheckAllMaKho.CheckedChanged, AddressOf CheckAllMaKho_CheckedChanged
        AddHandler CheckAllMaKh.CheckedChanged, AddressOf CheckAllMaKh_CheckedChanged
        AddHandler CmdGetAllTkhh.Click, AddressOf CmdGetAllTkhh_Click
    End Sub

    Private Sub WarehouseStockExportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(CboMaKho, SqlWarehouses) : AccFill(CboMakh, SqlCustomers)
        ' Index 0 of OptChonMauIn is the by-voucher layout and index 1 the layout summed by item
        ' (see CmdOk_Click); setting both Checked values to True runs the CheckedChanged handlers
        ' when the value changes, because they were attached in the constructor.
        OptChonMauIn.SelectedIndex = 0 : CheckAllMaKho.Checked = True : CheckAllMaKh.Checked = True
        TxtDstkKtdm.Text = StockAccountList()
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub WarehouseStockExportForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If sqlConn IsNot Nothing Then sqlConn.Dispose()
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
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

    Private Sub TxtThang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TxtTuNgay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Tabbing into the progress bar hands focus straight to CmdOk, so the bar never holds focus.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        CmdOk.Focus()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub CmdChonTkXuatkho_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(TxtDstkKtdm)
    End Sub

    Private Sub CmdGetAllTkhh_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Replaces whatever was picked through CmdChonTkXuatkho with the same full list that Load
        ' puts in the box.
        TxtDstkKtdm.Text = StockAccountList()
    End Sub

    ''' <summary>The warehouse chosen joins the list printed (shown in the label).</summary>
    Private Sub CmdListMaKho_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Empty selections and repeats are ignored, so adding K1 twice still leaves one entry in
        ' the list.
        If AccValue(CboMaKho) = "" OrElse m_Listmakho.Contains(AccValue(CboMaKho)) Then Return
        ' Unchecking "all" here does not wipe the list, because CheckAllMaKho_CheckedChanged
        ' returns early when the box becomes unchecked.
        m_Listmakho.Add(AccValue(CboMaKho)) : CheckAllMaKho.Checked = False
        ' After adding K1 and then K2, the label reads "Mã kho: K1,K2".
        LblMatk.Text = "Mã kho: " & String.Join(",", m_Listmakho)
    End Sub

    Private Sub CmdListMakh_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Same rule as for warehouses: blank and repeated customers are skipped.
        If AccValue(CboMakh) = "" OrElse m_Listmadtpn.Contains(AccValue(CboMakh)) Then Return
        m_Listmadtpn.Add(AccValue(CboMakh)) : CheckAllMaKh.Checked = False
        LblMadtpn.Text = "Khách hàng: " & String.Join(",", m_Listmadtpn)
    End Sub

    ''' <summary>All warehouses: the list is emptied and no warehouse is chosen.</summary>
    Private Sub CheckAllMaKho_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Acts only on checking; the uncheck triggered by adding to the list must leave the list
        ' intact.
        If Not CheckAllMaKho.Checked Then Return
        ' Clearing the combo means a later uncheck without any add gives an empty value from
        ' AccValue in CmdOk_Click, unless a warehouse is picked again.
        m_Listmakho.Clear() : LblMatk.Text = "Mã kho" : CboMaKho.EditValue = Nothing
    End Sub

    Private Sub CheckAllMaKh_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not CheckAllMaKh.Checked Then Return
        m_Listmadtpn.Clear() : LblMadtpn.Text = "Khách hàng" : CboMakh.EditValue = Nothing
    End Sub

    ''' <summary>Print: the issues from the stock accounts of the period, by voucher or summed by item, for the warehouses and customers chosen.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' A blank or all-space account list stops the print before any date checks run.
        m_str_list_chontkxk = TxtDstkKtdm.Text.Trim()
        If m_str_list_chontkxk = "" Then MsgBox("Chưa chọn tài khoản xuất kho.", MsgBoxStyle.Exclamation) : Return
        ' When BookPeriod returns False the print stops; when it returns True, the three date
        ' fields passed to it are the ones read from here on.
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, m_date_tu_ngay, m_date_den_ngay, m_Date_ngay_in) Then Return
        ' Precedence is "all" checked, then the built list, then the combo. For example, with
        ' "all" unchecked and the list {K1,K2} the value is "K1,K2"; with an empty list and K3 in
        ' the combo it is "K3"; with "all" checked it is "".
        m_v_ma_kho = If(CheckAllMaKho.Checked, "", If(m_Listmakho.Count > 0, String.Join(",", m_Listmakho), AccValue(CboMaKho)))
        m_v_ma_kh = If(CheckAllMaKh.Checked, "", If(m_Listmadtpn.Count > 0, String.Join(",", m_Listmadtpn), AccValue(CboMakh)))
        ' The same list a is passed to both clause builders and then to StockIssues, so the
        ' condition text and its values travel together; the & operands are evaluated left to
        ' right, so the account and warehouse part is built before the customer part.
        Dim a As New List(Of Object), w = StockCondition(a, m_str_list_chontkxk, m_v_ma_kho) & StockIn("s.ma_kh", m_v_ma_kh, a)
        ' Index 1 chooses the layout summed by item.
        Dim byItem = OptChonMauIn.SelectedIndex = 1
        ' In the by-item layout "s.ma_vt" is passed as the last argument; otherwise an empty
        ' string is passed.
        Dim t = StockIssues(m_date_tu_ngay, m_date_den_ngay, w, a, If(byItem, "s.ma_vt", ""))
        ' Each column spec reads "field|caption|width". The by-item layout has four columns, and
        ' the by-voucher layout has nine, adding date, voucher number, customer, warehouse and
        ' contra account.
        AccReport("BẢNG KÊ XUẤT KHO", AccPeriod(m_date_tu_ngay, m_date_den_ngay, m_Date_ngay_in), t, If(byItem, {"ma_vt|Vật tư|70", "Ten_vt|Tên vật tư|200", "Sl_co|Số lượng|70", "Ps_co|Giá trị|100"},
            {"ngay_ct|Ngày|70", "so_ct|Số CT|70", "ma_kh|Khách hàng|70", "ma_kho|Kho|50", "ma_vt|Vật tư|60", "Ten_vt|Tên vật tư|140", "Tk_du|TK ĐƯ|50", "Sl_co|Số lượng|60", "Ps_co|Giá trị|90"}))
    End Sub
End Class
