Imports System.Data.SqlClient
Imports System.String
Imports DevExpress.XtraGrid.Views.Grid


''' <summary>
''' Gathers work-in-progress cost for the chosen account and period into the general journal.
''' </summary>
Public NotInheritable Class CostAggregationForm
    Dim sKHOA As String
    Dim sNAM As String
    Dim sDiaChi_CSDL As String
    Dim sQuy As String
    Dim sTenCongTy As String
    Dim xTk_154 As String
    Dim xDK As String
    Dim GT_Dau_Ky_154_TP As Integer
    Dim GT_Dau_Ky_154_VV As Integer
    Dim Gia_Tri_Luu_Kho_154_TP As Integer
    Dim Gia_Tri_Luu_Kho_154_VV As Integer
    Dim Gia_Tri_Th_Kho_154_TP As Integer


    Dim My_Sqlconnec As SqlConnection
    Dim My_Sqlcomm As New SqlCommand
    Dim My_Dataapter As SqlDataAdapter
    Dim My_DtSo_Ton, My_Dt_Ps As DataTable

    Dim XDateTu_Ngay As DateTime
    Dim XDateDen_Ngay As DateTime


    Dim sDKLoc_TK1, sDKLoc_TK2 As String


    ''' <summary>
    ''' Create_dt_Grid2 runs before Load_Lookup, and both run when the form closes rather than when
    ''' it opens.
    ''' </summary>
    Private Sub CostAggregationForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Create_dt_Grid2()
        Call Load_Lookup()
    End Sub

    Private Sub CostAggregationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Txt_TK_154.Focus()
    End Sub

    ''' <summary>
    ''' The exit button stays disabled and the bar stays visible until the journal insert returns.
    ''' </summary>
    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_OK.Click
        Prg.Visible = True
        Cmd_Thoat.Enabled = False
        Call fc_Insert_Nhat_Ky_Chung_Tu()
        Prg.Visible = False
        Cmd_Thoat.Enabled = True
    End Sub
End Class
