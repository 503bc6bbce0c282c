' Loads Lenh_sx rows, ordered by Ma_lenh, into the grid through FillList when the form opens;
' Escape closes the form.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid

Public NotInheritable Class CommandListForm
    Private dt As DataTable
    Private da As SqlDataAdapter
    Private sqlketnoi As SqlConnection


    Private Sub CommandListForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillList(GridControl, "Lenh_sx", "SELECT Ma_lenh, Ten_lenh, Ngay, Ma_kh, Noi_dung FROM Lenh_sx ORDER BY Ma_lenh")
    End Sub

    Private Sub CommandListForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub
End Class
