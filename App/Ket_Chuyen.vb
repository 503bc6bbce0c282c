' A form that gathers a date range, a print date and language, currency and layout choices, then
' hands them to BookPrint to print the closing-transfer book. Picking a month fills the from and
' to dates, and Enter in any input moves focus on as Tab would. The print handler checks the
' dates, may move the start back to 1 January or shift both ends a year back, and then closes with
' OK. The connection field is disposed when the form closes, if it was set.
Imports System
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public NotInheritable Class Ket_Chuyen
#Region "Khai bao bien"
    Private Sql_0 As SqlConnection
    Dim CMD As SqlCommand
    Dim SQL As String
    Dim Sql1 As String
    Dim Ngan_Ngu As String
    Dim Loai_Ct As String
    Dim String_Value As String
    Dim Ky_Hieu As String

    Dim da As SqlDataAdapter
    Dim tb As DataTable
    Dim NgayNX_TU As Date
    Dim ngayNX_DEN As Date
    Dim NgayIn As Date
    Dim So_Bat_Dau As String
    Dim So_Ket_Thuc As String
    Dim Giatri1 As Integer
    Dim Debit As Integer
    Dim TonG As Boolean

#End Region

    ''' <summary>
    ''' Handlers are attached here, not through Handles clauses, so each one is wired only after
    ''' InitializeComponent has created its control.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf Ket_Chuyen_FormClosed
        AddHandler Me.Load, AddressOf Ket_Chuyen_Load
        AddHandler txt_ngay_in.KeyDown, AddressOf txt_ngay_in_KeyDown
        AddHandler txt_den_ngay.KeyDown, AddressOf txt_den_ngay_KeyDown
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler txt_thang.KeyDown, AddressOf txt_thang_KeyDown
        AddHandler txt_tu_ngay.KeyDown, AddressOf txt_tu_ngay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler Cmd_In.Click, AddressOf Cmd_In_Click
    End Sub


    Private Sub Ket_Chuyen_Load(ByVal sender As Object, ByVal e As EventArgs)
        txt_ngay_in.EditValue = Today
        ' Setting the index raises txt_thang_SelectedIndexChanged, so loading also fills the from
        ' and to dates. For example, month 3 selects index 2.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub Ket_Chuyen_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Sql_0 IsNot Nothing Then Sql_0.Dispose()
    End Sub

    ''' <summary>A month of the working year gives its first and last day.</summary>
    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' An index of -1 means nothing is selected, so there is no month to turn into dates.
        If txt_thang.SelectedIndex < 0 Then Exit Sub
        ' The index is zero-based, so adding 1 gives month numbers 1 to 12.
        txt_tu_ngay.EditValue = Dau_thang(txt_thang.SelectedIndex + 1)
        txt_den_ngay.EditValue = Cuoi_thang(txt_thang.SelectedIndex + 1)
    End Sub

    Private Sub txt_thang_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_tu_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_den_ngay_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub txt_ngay_in_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>Prints the period's closing-transfer vouchers (KC; every voucher when asked), from 1 January when cumulative, a year back when asked; a date that is not one, or a period that ends before it starts, is refused.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' AndAlso and OrElse short-circuit, so CDate runs only after IsDate has accepted all three
        ' texts, and bad text is never converted.
        If Not (IsDate(txt_tu_ngay.Text) AndAlso IsDate(txt_den_ngay.Text) AndAlso IsDate(txt_ngay_in.Text)) OrElse CDate(txt_tu_ngay.Text) > CDate(txt_den_ngay.Text) Then
            MessageBox.Show("Ngày không hợp lệ, xin nhập lại.", "Kết chuyển", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        NgayNX_TU = CDate(txt_tu_ngay.Text) : ngayNX_DEN = CDate(txt_den_ngay.Text) : NgayIn = CDate(txt_ngay_in.Text)
        Ngan_Ngu = CStr(OptNgonNgu.EditValue) : Loai_Ct = CStr(OptLoaiTien.EditValue) : Ky_Hieu = CStr(OptMau_In.EditValue)
        TonG = OptInTatCT.Checked
        ' The start comes from the end date's year, so the typed start is discarded. A period
        ' ending in March runs from 1 January of that year.
        If opt_InLuyKe.Checked Then NgayNX_TU = New Date(ngayNX_DEN.Year, 1, 1)
        ' This runs after the cumulative step, so with both options ticked the range becomes 1
        ' January to the end date, one year earlier.
        If Opt_InPSNamTruoc.Checked Then NgayNX_TU = NgayNX_TU.AddYears(-1) : ngayNX_DEN = ngayNX_DEN.AddYears(-1)
        ' An empty filter keeps every voucher; otherwise only vouchers with code KC are kept. The
        ' currency flag is True only for the second option. The parameter list is empty because
        ' the filter holds a literal and no placeholders.
        BookPrint("SỔ KẾT CHUYỂN", "CLOSING TRANSFER BOOK", OptNgonNgu.SelectedIndex, OptLoaiTien.SelectedIndex = 1, OptMau_In.SelectedIndex, If(TonG, "", " AND s.ma_ct = 'KC'"), New List(Of Object), NgayNX_TU, ngayNX_DEN, NgayIn)
        ' The result is set before Close so that a caller using ShowDialog sees OK. Closing with
        ' Cmd_Thoat leaves the default result.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
