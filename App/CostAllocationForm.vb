' Turns a chosen month into from and to dates plus a stage text. On OK, it passes those dates, the
' option indexes for 621, 622 and 627, the progress bar and an optional account list to PbRange.
' PbRange's returned text is shown in the label.
Imports System.Data.SqlClient


Public NotInheritable Class CostAllocationForm

    Dim My_Sqlcomm As SqlCommand
    Dim My_Sqlconnec As SqlConnection
    Dim My_Dataapter As SqlDataAdapter
    Dim My_Table As DataTable
    Dim My_Dtsotonkho, My_Dt_Ps As DataTable
    Private My_dt_Nhapsl_622 As DataTable

    Dim sKHOA As String
    Dim sNAM As String
    Dim NamLamViec As String
    Dim sQuy As String
    Dim sTenCongTy As String
    Dim csdl As String
    Dim xuserid As String
    Dim sThang As String
    Dim My_D_Dauthang As Date
    Dim My_D_Dauthangtruoc As Date


    Private Sub CostAllocationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Index 2 means month 3. When the index changes, the handler fills the dates and stage.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
        txt_thang.Focus()

    End Sub
    Private Sub CostAllocationForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call Load_Theo_Thang()

    End Sub

    ''' <summary>The month chosen gives the dates and the stage (MM/yyyy).</summary>
    Private Sub Load_Theo_Thang()
        AccSetMonth(txt_thang, txt_Tu_ngay, txt_Den_ngay)
        ' Index 0 gives "01" and index 11 gives "12".
        sThang = (txt_thang.SelectedIndex + 1).ToString("00")
        txt_GiaiDoan.Text = sThang & "/" & G.Von_bang_ngay.Year
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_thang.SelectedIndexChanged
        Load_Theo_Thang()
    End Sub

    ''' <summary>621, 622 and 627 of the dates as the option groups say (PbRange).</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOK.Click
        ' Option indexes go in the order 621, 622, 627. The last argument holds only "621" when
        ' the merge check box is ticked, and is Nothing otherwise.
        lblTenTienTrinh.Text = PbRange(txt_Tu_ngay, txt_Den_ngay, {Opt_phanbo_621.SelectedIndex, Opt_phanbo_622.SelectedIndex, Opt_phanbo_627.SelectedIndex}, True, Prg, If(Opt_GopCPNLTheoTK.Checked, {"621"}, Nothing))
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
End Class
