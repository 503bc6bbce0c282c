Imports System.Data.SqlClient
Imports Infragistics
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB
Imports Infragistics.Win

Public Class MergeProgressForm
    ''' <summary>
    ''' Wiring the buttons needs InitializeComponent first, because the button fields stay Nothing
    ''' until it creates them.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub


    Private Const MergeColumns As String = "ma_ct, so_ct, ngay_ct, kieu_ct, dien_giai, tk_no, tk_co, ma_dtpn_no, ma_dtpn_co, ma_kh, so_hop_dong, so_hoadon, ma_vt, ma_kho, ma_vv, so_luong, so_tien, tien_thue, tien_nt, nguoi_lap"

    ''' <summary>The other databases of the server and the months; the working month chosen.</summary>
    Private Sub MergeProgressForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        NameCombo.Items.AddRange(ServerDatabases().Where(Function(d) d <> ConnectionStrings.DatabaseName).Cast(Of Object)().ToArray())
        MonthCombo.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New ValueListItem(m, CStr(m))).ToArray())
        MonthCombo.Value = G.Von_bang_ngay.Month
        MergeOptions.CheckedIndex = 0
    End Sub

    ''' <summary>
    ''' The month's voucher lines of the source database added to the working one (or put in place of its
    ''' month). No source, or a month locked for the user, is refused.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim src = CStr(NameCombo.Value), d1 = New Date(G.Von_bang_ngay.Year, CInt(MonthCombo.Value), 1)
        If src = "" Then MsgBox("Chưa chọn cơ sở dữ liệu nguồn.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(d1) Then MsgBox("Tháng " & Format(d1, "MM/yyyy") & " đã khóa.", MsgBoxStyle.Exclamation) : Return
        Dim t As New DataTable
        Using cn = NewConnection(src), cmd As New SqlClient.SqlCommand("SELECT " & MergeColumns & " FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1", cn)
            cmd.Parameters.AddWithValue("@p0", d1) : cmd.Parameters.AddWithValue("@p1", d1.AddMonths(1))
            Call New SqlClient.SqlDataAdapter(cmd).Fill(t)
        End Using
        If MergeOptions.CheckedIndex = 1 Then AccExec("DELETE FROM Ct WHERE ngay_ct >= @p0 AND ngay_ct < @p1", d1, d1.AddMonths(1))
        ProgressBar.Maximum = Math.Max(t.Rows.Count, 1) : ProgressBar.Value = 0
        Dim names = MergeColumns.Split(","c).Select(Function(c) c.Trim()).ToList()
        For Each r As DataRow In t.Rows
            AccExec("INSERT INTO Ct (" & MergeColumns & ") VALUES (" & String.Join(", ", names.Select(Function(c, i) "@p" & i)) & ")", names.Select(Function(c) If(IsDBNull(r(c)), Nothing, r(c))).ToArray())
            ProgressBar.Value += 1
        Next
        MsgBox("Đã hợp nhất " & t.Rows.Count & " dòng chứng từ từ " & src & ".", MsgBoxStyle.Information)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
