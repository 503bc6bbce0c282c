' Builds a contract summary of sales for a chosen date range and sends it to Excel, after the user
' picks dates, a month, a contract, revenue accounts and "print all" filter boxes. On load the
' lookup grids are themed and the contract view is filtered to the first contract that the menu
' form holds. OK copies the editor values into form fields, then reads the revenue account text
' back as a one-row reader and hands it to PR_sql. PR_sql turns those fields and the reader row
' into ten stored-procedure parameters, fills a DataSet over the menu form's shared connection,
' and writes the rows and title cells to a worksheet. The check-box handlers make each lookup
' read-only while its "print all" box is ticked, and closing the window only hides it.
Imports Xceed.Grid
Imports ADODB
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Infragistics.Win.UltraWinGrid
Imports cl_border_cell_Grid
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop
Imports Infragistics.Win.Misc
Imports System.Security.Principal
Imports DevExpress.Utils

Public NotInheritable Class MonthlySalesReportForm
    ''' <summary>
    ''' Connection and command opened by OkButton for the single row that PR_sql reads; they are
    ''' replaced on every click.
    ''' </summary>
    Dim sqlCon As SqlConnection
    Dim xp_sql As SqlCommand
    Dim xl_excel_obj As Excel.Application
    Dim xwb_Excel_Book As Excel.Workbook
    Dim xws_Excel_ThuMoiKH As Excel.Worksheet
    Dim So_hoa_editor As String
    Dim Pra_So_hoa_editor As String
    Dim Pra_So_hoa_lambao As String
    Dim Loai_chon As String
    Dim Pra_So_hoa_office As String
    Dim Pra_table As String
    ''' <summary>
    ''' Report dates are copied from the editors in CmdOK_Click, so PR_sql sees them only after OK
    ''' has been pressed.
    ''' </summary>
    Dim P_tu_ngay As Date
    Dim P_den_ngay As Date
    Dim P_ngay_in As Date
    Dim pra_mau_sizeA4 As String
    Dim P_Luu_Giu_phu_cap_bao_hiem As String
    Dim P_Luu_Giu_phu_cap As String
    Dim Pra_loai_congty As Integer
    Dim Pra_sapxep As String
    ''' <summary>
    ''' The "print all" flags hold the text "True" or "False", because VB converts the Boolean
    ''' Checked values into strings.
    ''' </summary>
    Dim Pra_print_all_makh As String
    Dim Pra_print_all_nhomhh As String
    Dim Pra_print_all_matiepthi As String
    Dim Pra_print_all_mavung As String
    Dim Pra_print_all_madmco As String
    Dim Mang_Cbo_doi_tuong As List(Of String)
    Dim Mang_Cbo_nhan_vien As List(Of String)
    Dim Mang_Cbo_phong_ban As List(Of Integer)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Key and closing handlers are attached once here instead of through Handles clauses, so
        ' each event reaches its handler a single time per form instance.
        AddHandler Me.KeyDown, AddressOf MonthlySalesReportForm_KeyDown
        AddHandler Me.FormClosing, AddressOf MonthlySalesReportForm_FormClosing
    End Sub

    Private Sub MonthlySalesReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Sql As String
        Dim RdLoad_form As SqlDataAdapter
        Dim Ds As DataSet
        ' The stored procedure is keyed by the logged-in user name shown on the menu form.
        Sql = "exec Sp_get_phong_ban_man_kh_tra_cuu @nguoi_su_dung"
        RdLoad_form = New SqlDataAdapter(Sql, My.Forms.SMenu.sqlCon)
        RdLoad_form.SelectCommand.Parameters.AddWithValue("@nguoi_su_dung", My.Forms.SMenu.Lbl_nguoi_su_dung.Text)
        Ds = New DataSet
        RdLoad_form.Fill(Ds, "Data")
        ' Each view gets its look from Theme_Grid before Cbo_init filters the views.
        Theme_Grid(ContractNumberView, 12, " ", " ", Color.Black)
        Theme_Grid(CustomerView, 10)
        Theme_Grid(VoucherView, 12, " ", " ", Color.Black)
        Theme_Grid(ProductGroupView, 12, " ", " ", Color.Black)
        Theme_Grid(DistributorView, 12, " ", " ", Color.Black)
        Theme_Grid(ProductGroupView, 12, " ", " ", Color.Black)
        Theme_Grid(SalesStaffView, 12, " ", " ", Color.Black)
        Theme_Grid(OutletView, 12, " ", " ", Color.Black)
        Theme_Grid(RegionView, 12, " ", " ", Color.Black)
        Cbo_init()
    End Sub
    ''' <summary>
    ''' Resets all eight lookup views to no active filter, then pre-selects the first contract row.
    ''' This needs SMenu.DT_DMHOP_DONG to hold at least one row, otherwise Rows(0) throws.
    ''' </summary>
    Sub Cbo_init()
        ' 1. Tra cuu nhom doi tuong san xuat
        ContractNumberView.ActiveFilter.Clear()
        CustomerView.ActiveFilter.Clear()
        VoucherView.ActiveFilter.Clear()
        ProductGroupView.ActiveFilter.Clear()
        DistributorView.ActiveFilter.Clear()
        SalesStaffView.ActiveFilter.Clear()
        OutletView.ActiveFilter.Clear()
        RegionView.ActiveFilter.Clear()
        ' 5. So hop dong
        ContractNumberView.Columns("SO_HOP_DONG").FilterInfo = New ColumnFilterInfo("[SO_HOP_DONG] = '" & My.Forms.SMenu.DT_DMHOP_DONG.Rows(0).Item("SO_HOP_DONG") & "'")
        Me.ContractNumberLookup.EditValue = My.Forms.SMenu.DT_DMHOP_DONG.Rows(0).Item("SO_HOP_DONG")
    End Sub
    Sub INIT_SUB()

    End Sub
    ''' <summary>
    ''' Exit hides the form rather than closing it, so the values in the editors stay for the next
    ''' time the form is shown.
    ''' </summary>
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the dates, per-user table name, "print all" flags and sort text into form fields.
    ''' PR_sql reads them from there.
    ''' Then runs PR_sql.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Dim Pr_Dong_form_truoc As Boolean
        Dim i As Int32
        ' 1. Get value for variable
        P_tu_ngay = FromDateEditor.Value
        P_den_ngay = ToDateEditor.Value
        P_ngay_in = PrintDateEditor.Value
        ' The work table name is built per user, so user "user1" gives "Bangtam_user1", and
        ' different users do not share one table.
        Pra_table = "Bangtam_" & My.Forms.SMenu.Lbl_nguoi_su_dung.Text
        ' Assigning Checked to a String field stores "True" or "False", which PR_sql later sends
        ' as text.
        Pra_print_all_nhomhh = PrintAllProductGroupsCheck.Checked
        Pra_print_all_makh = PrintAllCustomersCheck.Checked
        Pra_print_all_madmco = PrintAllDistributorsCheck.Checked
        Pra_print_all_matiepthi = PrintAllOutletsCheck.Checked
        Pra_print_all_mavung = PrintAllRegionsCheck.Checked
        Pra_sapxep = SortEditor.Text
        ' 2. Xu li du lieu
        Pr_Dong_form_truoc = True
        ' PR_sql reads the revenue accounts typed from a row of its own connection, as the contract summary expects them.
        sqlCon = NewConnection()
        ' Selecting the parameter back gives a result with one row and one column named
        ' tk_doanhthu, holding the trimmed revenue list text.
        xp_sql = New SqlCommand("SELECT @p0 AS tk_doanhthu", sqlCon)
        xp_sql.Parameters.AddWithValue("@p0", RevenueListEditor.Text.Trim())
        ' CloseConnection makes the Using block close sqlCon when the reader is disposed, so
        ' PR_sql has to finish reading before the block ends.
        Using rd = xp_sql.ExecuteReader(CommandBehavior.CloseConnection)
            ' Read moves onto the single row; without it, the Item call inside PR_sql would fail.
            rd.Read()
            PR_sql(rd)
        End Using
    End Sub

    ''' <summary>
    ''' Expects a reader already placed on a row that has a tk_doanhthu column, and expects
    ''' CmdOK_Click to have filled the date, table, flag and sort fields first.
    ''' </summary>
    Sub PR_sql(ByVal RdKhai_bao As SqlDataReader)
        Dim Sql As String
        Dim xr_Du_lieu_chung As SqlDataAdapter
        Dim xds_Du_lieu_chung As DataSet
        Dim excel_obj As Microsoft.Office.Interop.Excel.Application
        ' 1. Get data
        Sql = "exec [sp_baocao_bangke_hop_dong] @p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9"
        xr_Du_lieu_chung = New SqlDataAdapter(Sql, My.Forms.SMenu.sqlCon)
        With xr_Du_lieu_chung.SelectCommand.Parameters
            ' Appending "" turns Nothing into an empty string, so every parameter is sent as text.
            ' Pra_print_all_matiepthi and Pra_print_all_mavung are set in CmdOK_Click like the
            ' other "print all" flags.
            .AddWithValue("@p0", Pra_table & "")
            ' Reads the revenue account text from the reader's current row, on the separate
            ' connection opened by OkButton.
            .AddWithValue("@p1", RdKhai_bao.Item("tk_doanhthu") & "")
            .AddWithValue("@p2", Pra_print_all_nhomhh & "")
            .AddWithValue("@p3", Pra_print_all_matiepthi & "")
            .AddWithValue("@p4", Pra_print_all_mavung & "")
            .AddWithValue("@p5", Pra_print_all_madmco & "")
            .AddWithValue("@p6", Pra_print_all_makh & "")
            ' CStr writes each date in the current culture's short date format, so the procedure
            ' receives the dates as text in that form.
            .AddWithValue("@p7", CStr(P_tu_ngay))
            .AddWithValue("@p8", CStr(P_den_ngay))
            .AddWithValue("@p9", Pra_sapxep & "")
        End With
        xds_Du_lieu_chung = New DataSet
        ' Fill opens the shared menu connection when it is closed and returns it to that state
        ' once the rows are loaded.
        xr_Du_lieu_chung.Fill(xds_Du_lieu_chung, "Data")
        ' 2. Xu li du lieu
        Sd_xls_with_format_through_datatable(excel_obj, xds_Du_lieu_chung.Tables("Data"), xds_Du_lieu_chung.Tables("Data").Rows.Count + 1, xds_Du_lieu_chung.Tables("Data").Columns.Count, 1)
        ' RSet right-aligns each title in 25 characters: "theo hợp đồng" has 13 characters and
        ' gets 12 leading spaces, and an empty title becomes 25 spaces.
        Sd_Add_title_to_excel(excel_obj, "B", 1, "Din", RSet("Bảng tổng hợp ", 25), 3, 50, True, False, "1")
        Sd_Add_title_to_excel(excel_obj, "C", 1, "Din", RSet("theo hợp đồng", 25), 3, 50, True, False, "1")
        Sd_Add_title_to_excel(excel_obj, "D", 1, "Din", RSet("", 25), 3, 50, True, False, "1")
        Sd_Add_title_to_excel(excel_obj, "E", 1, "Din", RSet("", 25), 3, 50, True, False, "1")
        Sd_Add_title_to_excel(excel_obj, "F", 1, "Din", RSet("", 25), 3, 50, True, False, "1")
        ' Column A is deleted first, which moves every remaining column one place left before row
        ' 1 is removed.
        excel_obj.Columns.Item("A").Delete()
        excel_obj.Rows.Item("1").Delete()
    End Sub
    Private Sub TxtTungay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Moving the start date also moves the end date onto it and sets it as the earliest
        ' allowed end date, so the range cannot run backwards.
        ToDateEditor.Value = FromDateEditor.Value
        ToDateEditor.MinDate = FromDateEditor.Value
    End Sub
    Private Sub cboThang_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthEditor.ValueChanged
        ' The month's first and last day in the from-date's year, as dates whatever the culture's
        ' date format: month 2 of 2024 gives 1 and 29 February 2024.
        FromDateEditor.Value = New Date(Year(FromDateEditor.DateTime), CInt(MonthEditor.Value), 1)
        ' DateTime is read after the assignment above, so one month is added to the new first day,
        ' and stepping back one day lands on the month's last day.
        ToDateEditor.Value = FromDateEditor.DateTime.AddMonths(1).AddDays(-1)
    End Sub
    ''' <summary>
    ''' Although only the contracts box raises this, it re-applies every box's state to its lookup
    ''' and label, using the same rule as the single-box handlers below.
    ''' </summary>
    Private Sub Cbo_so_hopdong_KP_CheckValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllContractsCheck.CheckedChanged
        If PrintAllContractsCheck.Checked = True Then
            ContractNumberLookup.ReadOnly = True
            ContractNumberLabel.Enabled = False
        Else
            ContractNumberLookup.ReadOnly = False
            ContractNumberLabel.Enabled = True
        End If
        If PrintAllDistributorsCheck.Checked = True Then
            DistributorLookup.ReadOnly = True
            DistributorLabel.Enabled = False
        Else
            DistributorLookup.ReadOnly = False
            DistributorLabel.Enabled = True
        End If
        If PrintAllCustomersCheck.Checked = True Then
            CustomerLookup.ReadOnly = True
            CustomerCodeLabel.Enabled = False
        Else
            CustomerLookup.ReadOnly = False
            CustomerCodeLabel.Enabled = True
        End If

        If PrintAllRegionsCheck.Checked = True Then
            RegionLookup.ReadOnly = True
            RegionLabel.Enabled = False
        Else
            RegionLookup.ReadOnly = False
            RegionLabel.Enabled = True
        End If
        If PrintAllOutletsCheck.Checked = True Then
            OutletLookup.ReadOnly = True
            OutletLabel.Enabled = False
        Else
            OutletLookup.ReadOnly = False
            OutletLabel.Enabled = True
        End If
        If PrintAllVouchersCheck.Checked = True Then
            VoucherLookup.ReadOnly = True
            VoucherLabel.Enabled = False
        Else
            VoucherLookup.ReadOnly = False
            VoucherLabel.Enabled = True
        End If
        If PrintAllProductGroupsCheck.Checked = True Then
            ProductGroupLookup.ReadOnly = True
            ProductGroupLabel.Enabled = False
        Else
            ProductGroupLookup.ReadOnly = False
            ProductGroupLabel.Enabled = True
        End If
        If PrintAllSalesStaffCheck.Checked = True Then
            SalesStaffLookup.ReadOnly = True
            SalesStaffLabel.Enabled = False
        Else
            SalesStaffLookup.ReadOnly = False
            SalesStaffLabel.Enabled = True
        End If
    End Sub
    Private Sub Chk_In_All_makh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllCustomersCheck.CheckedChanged
        If PrintAllCustomersCheck.Checked = True Then
            CustomerLookup.ReadOnly = True
            CustomerCodeLabel.Enabled = False
        Else
            CustomerLookup.ReadOnly = False
            CustomerCodeLabel.Enabled = True
        End If
    End Sub
    Private Sub Chk_In_All_Madmco_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllDistributorsCheck.CheckedChanged
        If PrintAllDistributorsCheck.Checked = True Then
            DistributorLookup.ReadOnly = True
            DistributorLabel.Enabled = False
        Else
            DistributorLookup.ReadOnly = False
            DistributorLabel.Enabled = True
        End If
    End Sub
    Private Sub Chk_In_All_Ma_ct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllVouchersCheck.CheckedChanged
        If PrintAllVouchersCheck.Checked = True Then
            VoucherLookup.ReadOnly = True
            VoucherLabel.Enabled = False
        Else
            VoucherLookup.ReadOnly = False
            VoucherLabel.Enabled = True
        End If
    End Sub
    Private Sub Cbo_so_hopdong_lbd_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ContractNumberView.ActiveFilter.Clear()
        ' Copies the contract column's filter text into the lookup after the view's active filter
        ' is cleared.
        ContractNumberLookup.EditValue = ContractNumberView.Columns("SO_HOP_DONG").FilterInfo.FilterString
    End Sub
    Private Sub Cbo_makh_KP_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CustomerView.ActiveFilter.Clear()
        CustomerLookup.EditValue = CustomerView.Columns("MA_DT").FilterInfo.FilterString
    End Sub
    Private Sub lbd_kp_doanh_thu_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The revenue list text and the voucher view are passed to Check_in_TK before the voucher
        ' column's filter text is copied into the lookup.
        My.Forms.SMenu.Ham_vung.Check_in_TK(Me.RevenueListEditor.Text, Me.VoucherView)
        Me.VoucherLookup.EditValue = VoucherView.Columns("MA_CT").FilterInfo.FilterString
    End Sub
    Private Sub Cbo_ma_ct_kp_doanh_thu_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VoucherView.ActiveFilter.Clear()
        Me.VoucherLookup.EditValue = VoucherView.Columns("MA_CT").FilterInfo.FilterString
    End Sub

    ''' <summary>
    ''' The window goes back to normal size while Begin_inport runs on the user's work table and is
    ''' maximized again afterwards; Pra_table is still Nothing until OK has been pressed once.
    ''' </summary>
    Private Sub CmdList_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListAllButton.Click
        Me.WindowState = FormWindowState.Normal
        CMD_DMVT.Begin_inport(Pra_table)
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub Chk_In_All_Nhom_hh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllProductGroupsCheck.CheckedChanged
        If PrintAllProductGroupsCheck.Checked = True Then
            ProductGroupLookup.ReadOnly = True
            ProductGroupLabel.Enabled = False
        Else
            ProductGroupLookup.ReadOnly = False
            ProductGroupLabel.Enabled = True
        End If
    End Sub

    Private Sub Chk_in_all_nv_ban_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllSalesStaffCheck.CheckedChanged
        If PrintAllSalesStaffCheck.Checked = True Then
            SalesStaffLookup.ReadOnly = True
            SalesStaffLabel.Enabled = False
        Else
            SalesStaffLookup.ReadOnly = False
            SalesStaffLabel.Enabled = True
        End If
    End Sub

    Private Sub Chk_in_all_tiep_thi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllOutletsCheck.CheckedChanged
        If PrintAllOutletsCheck.Checked = True Then
            OutletLookup.ReadOnly = True
            OutletLabel.Enabled = False
        Else
            OutletLookup.ReadOnly = False
            OutletLabel.Enabled = True
        End If
    End Sub

    Private Sub Chk_in_all_vung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintAllRegionsCheck.CheckedChanged
        If PrintAllRegionsCheck.Checked = True Then
            RegionLookup.ReadOnly = True
            RegionLabel.Enabled = False
        Else
            RegionLookup.ReadOnly = False
            RegionLabel.Enabled = True
        End If
    End Sub

    Private Sub MonthlySalesReportForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Every key press on the form goes to the shared Key_F routine.
        Key_F(Me, e)
    End Sub

    ''' <summary>Closing by the user hides the form, as Exit does, so it keeps its choices for next time.</summary>
    Private Sub MonthlySalesReportForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        ' Closes for any other reason, such as the application exiting or Windows shutting down,
        ' go ahead without being cancelled.
        If e.CloseReason <> CloseReason.UserClosing Then Return
        e.Cancel = True
        Me.Visible = False
    End Sub
End Class
