#Region "Imports"
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
#End Region

''' <summary>
''' The XtraForm base and controls come from the designer partial, so both files must keep this
''' namespace and class name.
''' </summary>
Public NotInheritable Class AccountPrintForm2

#Region "Khai bao bien"
    'Ket noi CSDL
    Dim ketnoi As SqlConnection
    ''' <summary>
    ''' ketnoi and cmd are declared here, but none of the shown code uses them.
    ''' </summary>
    Dim cmd As SqlCommand

    ''' <summary>
    ''' These dates start as DateTime.MinValue, never Nothing, until assigned.
    ''' </summary>
    Dim tungay As DateTime
    ''' <summary>
    ''' tungay, denngay and ngayin are passed to BookPeriod before AccLedger reads tungay and
    ''' denngay, and before AccPeriod reads all three.
    ''' </summary>
    Dim denngay As DateTime
    Dim ngayin As DateTime

    ''' <summary>
    ''' temp holds the account code that the print handler read from TxtMatk.
    ''' </summary>
    Dim temp As String
    Dim temp1 As String
    Dim temp2 As String
    Dim temp3 As String
    Dim temp4 As String
    Dim temp5 As String
    Dim Temp6 As String
    Dim temp7 As String


    ''' <summary>
    ''' f7 holds the opening balance, f8 and f9 the last row's debit and credit, and f10 the closing
    ''' balance, all read from the ledger table.
    ''' </summary>
    Dim f7 As Double
    Dim f8 As Double
    Dim f9 As Double
    Dim f10 As Double
    Dim f11 As Double
    Dim f12 As Double

    Dim f13 As Double
    Dim f14 As Double
    Dim f15 As Double
    Dim f16 As Double

#End Region

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub AccountPrintForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The defaults are the first currency, language and template options, and the
        ' contra-account column is ticked.
        AccFill(TxtMatk, SqlAccounts)
        OptLoaiTien.SelectedIndex = 0 : OptNgonNgu.SelectedIndex = 0 : OptMauIn.SelectedIndex = 0
        OptInTkdu.Checked = True
        AccInitPeriod(TxtThang, TxtTuNgay, TxtDenNgay, TxtNgayIn)
    End Sub

    Private Sub TxtThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtThang.SelectedIndexChanged
        ' Choosing a month resets the from and to date boxes through AccSetMonth.
        AccSetMonth(TxtThang, TxtTuNgay, TxtDenNgay)
    End Sub

    ''' <summary>
    ''' One handler serves all five input fields, passing each key to AccEnterTab.
    ''' </summary>
    Private Sub Fields_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtThang.KeyDown, TxtTuNgay.KeyDown, TxtDenNgay.KeyDown, TxtNgayIn.KeyDown, TxtMatk.KeyDown
        AccEnterTab(e)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub

    ''' <summary>Print: the account's ledger with its balances; the columns checked are added.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdIn.Click
        temp = AccValue(TxtMatk)
        ' A blank account stops here with a warning, before any query runs.
        If temp = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        If Not BookPeriod(TxtTuNgay, TxtDenNgay, TxtNgayIn, tungay, denngay, ngayin) Then Return
        Dim a As New List(Of Object)
        ' The pattern temp & "%" matches the code and every code under it, so "131" also picks up
        ' "1311"; AccArg records it in a for AccLedger.
        Dim t = AccLedger(tungay, denngay, " AND s.Tk LIKE " & AccArg(a, temp & "%"), a, OptLoaiTien.SelectedIndex = 1, True)
        ' Rows(0) raises an exception if the ledger comes back empty.
        f7 = CDbl(t.Rows(0)("Du")) : f8 = CDbl(t.Rows(t.Rows.Count - 1)("Ps_no")) : f9 = CDbl(t.Rows(t.Rows.Count - 1)("Ps_co")) : f10 = CDbl(t.Rows(t.Rows.Count - 1)("Du"))
        ' Each column spec is "field|caption|width".
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80"}
        If OptCoInLctg.Checked Then cols.Add("ma_ct|Loại|40")
        If OptInHd.Checked Then cols.Add("so_hoadon|Hoá đơn|60")
        If OptInMakh.Checked Then cols.Add("Ma_dtpn|Mã KH|60")
        If OptCoInTenkh.Checked Then cols.Add("Ten_dtpn|Tên khách hàng|120")
        ' Template 1 narrows the description to 160 and, at the check below, leaves out the
        ' balance column.
        cols.Add("dien_giai|Diễn giải|" & If(OptMauIn.SelectedIndex = 1, 160, 200))
        If OptInTkdu.Checked Then cols.Add("Tk_du|TK ĐƯ|50")
        If OptInNguoiGiaoDich.Checked Then cols.Add("nguoigiao|Người giao dịch|90")
        If OptInNguoiLap.Checked Then cols.Add("nguoi_lap|Người lập|70")
        cols.AddRange({"Ps_no|Phát sinh nợ|90", "Ps_co|Phát sinh có|90"})
        If OptMauIn.SelectedIndex = 0 Then cols.Add("Du|Số dư|90")
        ' Language index 1 gives the English title; the subtitle adds the account and both
        ' balances, formatted N0.
        AccReport(If(OptNgonNgu.SelectedIndex = 1, "ACCOUNT LEDGER", "SỔ CHI TIẾT TÀI KHOẢN"), AccPeriod(tungay, denngay, ngayin, " - TK " & temp & String.Format(" - dư đầu {0:N0}, cuối {1:N0}", f7, f10)), t, cols.ToArray())
    End Sub
End Class
