' Builds a cost summary screen. On load it binds the project, unit, account and work-in-progress
' lookups, shows the cost list in the detail grid and fills both month pickers with 1 to 12.
' Summary checks the chosen project and month range and fetches costs and work left in progress
' through PbWip. It then narrows the rows by the chosen work-in-progress code and fills the grid,
' the two rows of total boxes and the project label. The view buttons only refresh the screen,
' while the print buttons print that same dtTmp table right after a successful Summary.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public NotInheritable Class CostSummaryForm
    Inherits DevExpress.XtraEditors.XtraForm
#Region "khai bao "
    Dim cnluutru As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Shared result table. loai_cp fills it with the cost list, Summary replaces it with the
    ''' summary rows, and the print handler reads it right after Summary returns True.
    ''' </summary>
    Dim dtTmp As DataTable
    Dim dtTmp_matk As DataTable
    Dim dtTmp_madmco As DataTable
    Dim dtTmp_chiphi As DataTable
    Dim dtTmp_DDCP As DataTable


    Dim lancapnhat As Integer
    Dim Mactct As String
    Dim Mactct_quythifile As String
    Dim Machuyenchiphi As String
    Dim Madmco_Chothanhtoan As String
    Dim Lastngay As String
    Dim DonvitienVNDUSD As String
    Dim tygiaVNDUSD As String
    Dim madonvitien_objs As String
    Dim madonvitien_objs_view As String
    Dim Mota As String
    Dim bln_Sua As Boolean
    Private view_vt As DataView

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "form_Load"
    ''' <summary>
    ''' Runs once per form load, which is why the month pickers can append items without clearing
    ''' them first; a second call would list each month twice.
    ''' </summary>
    Private Sub rp_chuyenchiphi_chung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim clsKetnoi As New clsKetnoiCSDL
        cnluutru = clsKetnoi.KetNoiCSDL("text")
        Call load_grid()
        Call loai_cp()
        Call ddl_thang_den_tu_thang()
    End Sub
#End Region

#Region "ham ho tro"
    Private Sub ddl_thang_den_tu_thang()
        Dim i As Integer
        For i = 1 To 12
            ToMonthCombo.Properties.Items.Add(i)
        Next
        ' Index 0 is month 1, so both pickers start at month 1 and the default range is a single
        ' month.
        ToMonthCombo.SelectedIndex = 0
        For i = 1 To 12
            FromMonthCombo.Properties.Items.Add(i)
        Next
        FromMonthCombo.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Sets up four lookups the same way: an empty value, with display and value on the same code
    ''' column. Columns are cleared before being re-added, so each view holds just these columns.
    ''' Data sources are bound last, after every view is shaped.
    ''' </summary>
    Private Sub load_grid()
        dtTmp_matk = blTaikhoan.Taikhoan_All()
        dtTmp_madmco = blDmdonvi.DmDonVi_ALLNewCreat()
        dtTmp_DDCP = blDmDDCP.DmDDCP_Dodang_Getdata_cbo()
        dtTmp_chiphi = blDmChiphi.DmChiPhi_SXC_Getdata()


        With VoucherCodeLookup
            .EditValue = ""
            .Properties.DisplayMember = "CTCP_MACTCP"
            .Properties.ValueMember = "CTCP_MACTCP"
            With VoucherCodeView
                .OptionsView.ColumnAutoWidth = False
                .Columns.Clear()
                .Columns.Add(GridOnlyColumn("CTCP_MACTCP", "Mã công trình", 0, -1, False, True, namdmco))
                .Columns.Add(GridOnlyColumn("CTCP_TENCT", "Tên công trình", 1, -1))

            End With
        End With

        With MadmcoLookup
            .EditValue = ""
            .Properties.DisplayMember = "ma_dmco"
            .Properties.ValueMember = "ma_dmco"
            With MadmcoView
                .OptionsView.ColumnAutoWidth = False
                .Columns.Clear()
                .Columns.Add(GridOnlyColumn("ma_dmco", "Mã", 0, -1, False, True, namdmco))
                .Columns.Add(GridOnlyColumn("ten_dmco", "Tên", 1, -1))
                .ClearSelection()
            End With
        End With


        '-- Load cbo_tkno
        With TknoLookup
            .EditValue = ""
            .Properties.DisplayMember = "Matk"
            .Properties.ValueMember = "Matk"
            With TknoView
                .OptionsView.ColumnAutoWidth = False
                .Columns.Clear()
                .Columns.Add(GridOnlyColumn("Matk", "Mã sồ", 0, 50, True))
                .Columns.Add(GridOnlyColumn("Tentk", "Tên tài khoản", 1, 50))
                .Columns.Add(GridOnlyColumn("tinh_tnhom", "Tính chất", 2, 50))

            End With
        End With


        '-- Load cbo_Maytcpno
        With MaytcpnoLookup
            .EditValue = ""
            .Properties.DisplayMember = "DDCP_MADDCP"
            .Properties.ValueMember = "DDCP_MADDCP"
            With MaytcpnoView
                .OptionsView.ColumnAutoWidth = False
                .Columns.Clear()
                .Columns.Add(GridOnlyColumn("DDCP_MADDCP", "Mã", 0, -1, False, True, namdmco))
                .Columns.Add(GridOnlyColumn("DDCP_TENDODAN", "Tên", 1, -1))
                .ClearSelection()
            End With
        End With
        VoucherCodeLookup.Properties.DataSource = dtTmp_chiphi : MadmcoLookup.Properties.DataSource = dtTmp_madmco
        TknoLookup.Properties.DataSource = dtTmp_matk : MaytcpnoLookup.Properties.DataSource = dtTmp_DDCP

    End Sub

    ''' <summary>
    ''' Opens its own connection through local variables that hide the fields. It shows the result
    ''' of the stored procedure dmChiPhi_SXC_Getdata in the detail grid until Summary replaces it.
    ''' </summary>
    Private Sub loai_cp()
        Dim clsKetnoi As New clsKetnoiCSDL
        Dim cnluutru As SqlConnection
        Dim cmd As SqlCommand
        cnluutru = clsKetnoi.KetNoiCSDL("text")

        cmd = New SqlCommand("dmChiPhi_SXC_Getdata", cnluutru)
        cmd.CommandType = CommandType.StoredProcedure
        dtTmp = clsKetnoi.ExecuteSqlStoredProcedure_DataTable(cmd) '----thuc hien
        DetailGrid.DataSource = dtTmp
    End Sub

#End Region
#Region "Control"
    ''' <summary>The months' costs and work in progress left (PbWip) of the project or all, of the cost account and the object with opening work in progress chosen unless "all"; refused without a project or with months out of order.</summary>
    Private Function Summary() As Boolean
        ' An empty Mactct means all projects; the next check tells an unchosen project apart from
        ' the all option.
        Mactct = If(opt_In_all_Congtrinh.Checked, "", AccValue(VoucherCodeLookup))
        If Mactct = "" AndAlso Not opt_In_all_Congtrinh.Checked Then MsgBox("Chưa chọn công trình.", MsgBoxStyle.Exclamation) : Return False
        Dim m1 = CInt(Val(FromMonthCombo.Text)), m2 = CInt(Val(ToMonthCombo.Text))
        ' Val of blank text gives 0, so an empty picker fails the m1 < 1 test. A range such as 5
        ' to 3 fails m1 > m2, while 3 to 5 passes.
        If m1 < 1 OrElse m2 > 12 OrElse m1 > m2 Then MsgBox("Từ tháng, đến tháng không hợp lệ.", MsgBoxStyle.Exclamation) : Return False
        Dim wip = If(AllYtcpOption.Checked, "", AccValue(MaytcpnoLookup))
        dtTmp = PbWip(Mactct, m1, m2, If(AllTkOption.Checked, "", AccValue(TknoLookup)))
        ' With a code chosen, rows whose CTCP_MACTCP differs are removed. ToList copies the
        ' matches first, because removing rows while enumerating the Rows collection would throw.
        ' An empty wip keeps every row.
        For Each r In dtTmp.Rows.Cast(Of DataRow)().Where(Function(x) wip <> "" AndAlso CStr(x("CTCP_MACTCP")) <> wip).ToList() : dtTmp.Rows.Remove(r) : Next
        CatGrid(DetailGrid, dtTmp, "CTCP_MACTCP|Công trình", "CTCP_TENCT|Tên công trình", "Tong|Phát sinh", "Dd_Tong|Dở dang")
        ' Called twice, once with no prefix and once with Dd_, matching the Tong and Dd_Tong
        ' column pair shown in the grid.
        PbWipShow(dtTmp, "", CumulativeNvlText, CumulativeNcText, CumulativeMtcText, CumulativeSxcText, CumulativeTotalText)
        PbWipShow(dtTmp, "Dd_", DodangNvlText, DodangNcText, DodangMtcText, DodangSxcText, DodangTotalText)
        ' With a single project chosen, the label lists the names of the rows left after
        ' filtering, joined by commas.
        ProjectNameLabel.Text = If(Mactct = "", opt_In_all_Congtrinh.Text, String.Join(", ", dtTmp.Rows.Cast(Of DataRow)().Select(Function(r) r("CTCP_TENCT").ToString())))
        ProgressBar.Position = ProgressBar.Properties.Maximum
        Return True
    End Function

    ''' <summary>
    ''' The Boolean result is discarded here; a refusal already shows its message inside Summary.
    ''' </summary>
    Private Sub ViewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewButton.Click, ProcessSummaryButton.Click
        Summary()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click, InAllButton.Click
        ' The print-all button forces the all-projects option before summarizing, so the lookup
        ' choice is ignored for that report.
        If sender Is InAllButton Then opt_In_all_Congtrinh.Checked = True
        ' Prints only when Summary succeeds, using the dtTmp it just built. Each column spec gives
        ' field, header and width separated by bars.
        If Summary() Then AccReport("TỔNG HỢP CHI PHÍ", "Từ tháng " & FromMonthCombo.Text & " đến tháng " & ToMonthCombo.Text & "/" & G.Von_bang_ngay.Year, dtTmp, "CTCP_MACTCP|Công trình|70", "CTCP_TENCT|Tên công trình|150",
            "Nvl|NVL|80", "Nc|Nhân công|80", "Mtc|Máy TC|80", "Sxc|SX chung|80", "Tong|Phát sinh|90", "Dd_Tong|Dở dang|90")
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
#End Region
End Class
