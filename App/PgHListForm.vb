' Lists Ct lines whose nguoigiao is not empty, ordered by date and then voucher number, through
' FillList on load. On close, sqlketnoi is disposed only if it is set.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms

Public NotInheritable Class PgHListForm
    Private da As SqlDataAdapter
    Private dt As DataTable
    Private cmd As SqlCommand
    Private sqlketnoi As SqlConnection
    Private Sub FrmKhuonvithoitian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList(GridControl, "Ct", "SELECT so_ct, ngay_ct, nguoigiao, ma_vt, so_luong, dien_giai FROM Ct WHERE nguoigiao <> '' ORDER BY ngay_ct, so_ct")
    End Sub
    Private Sub FrmKhuonvithoitian_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        If sqlketnoi IsNot Nothing Then sqlketnoi.Dispose()
    End Sub

End Class
