' Lists vouchers for a date range, drills from a voucher into its linked vouchers and their
' details, and runs stored procedures that rebuild monthly postings. F3 or the open button calls
' Bo_loc, which fills the top list. Focusing a row there caches its key values in form fields and
' loads the voucher grid, and focusing a voucher loads the detail grid. Ctrl+E in either lower
' grid opens the related document in its own entry form, and the process button maps the selected
' job entry to a procedure. Every query goes through SqlConn and reads key values from fields, so
' the grids must be focused top to bottom.
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Public NotInheritable Class VoucherReversalForm

    Dim m_conn_CT As SqlConnection
    ''' <summary>
    ''' These key values are copied from the focused row of the top list. Load_Chi_Tiet_Table and
    ''' Commad_table read ma_ct and SC from here, so they always hold the row that was focused last.
    ''' </summary>
    Dim ma_ct As String
    Dim ngay_ct As String
    Dim Gio_ct As String
    Dim mau_in As String
    Dim Kieu_in As String
    Dim so_ct As String
    Dim ma_kho As String
    Dim ma_qs As String
    Dim SC As String
    Dim ma_dt As String

    ' ds mo       
    Dim so_ct_goc As String


    'DS Lien quan
    Dim So_ct_lq As String
    ''' <summary>
    ''' These hold values from the focused voucher or detail row. Commad_table sends them as
    ''' parameters, and Lay_CT and Lay_CT_ChiTiet use the code to choose which entry form opens.
    ''' </summary>
    Dim Ma_ct_lq As String
    Dim Ngay_ct_lq As String
    Dim So_ct_goc_lq As String
    Dim So_trang_lq As String
    Dim MD_lq As String

    ' Cac gia tri set table
    Dim Tu_ngay As String
    ''' <summary>
    ''' Tu_ngay and den_ngay keep the date edits' display text, which Bo_loc passes unchanged to the
    ''' server.
    ''' </summary>
    Dim den_ngay As String
    Dim Tu_ngay_moi As Date
    Dim den_ngay_moi As Date

    ' Gia tri so sanh
    Dim So_sanh_ngay_tu As Date
    ''' <summary>
    ''' Bo_loc sets both to the date part of the two edits, with the time dropped.
    ''' </summary>
    Dim So_sanh_ngay_den As Date

    ' Data adapter Dm
    Dim Sqlda1_Du_lieu, sqlda2_Vt, Sqlda3_van_thunk, Sqlda4_Kh, sqlda5_nhan_vien As SqlDataAdapter
    Dim DT_Du_lieu, DT_Vt, dt_van_chuyen, dt_khach_hang, dt_nhan_vien, DT_Chi_tiet, DT_Chung_tu As DataTable
    Dim cmd1 As SqlCommand
    Dim scb_du_lieu As SqlCommandBuilder
    ''' <summary>
    ''' This view over DT_Du_lieu is bound to the top list, and Bo_loc replaces it with a new view
    ''' on each reload.
    ''' </summary>
    Dim DV_Du_lieu As New DataView
    Public Value1, Value2, Value3, Value4 As String


    ''' <summary>
    ''' The fixed-asset grid's key handler and the close handler have no Handles clause, so they are
    ''' wired here with AddHandler.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler FixedAssetGridControl.KeyDown, AddressOf Grid_Bravalia_Control_KeyDown
        AddHandler Me.FormClosed, AddressOf frm_quantri_nguoc_FormClosed
    End Sub

    Private Sub frm_quantri_nguoc_Load(sender As Object, _
        e As System.EventArgs) Handles MyBase.Load

        ' The date edits are set to the first and last day of the current month. On 17 March, Day
        ' * -1 + 1 is -16, so AddDays gives 1 March, AddMonths(1) gives 1 April and AddDays(-1)
        ' gives 31 March. The time of day from Date.Now is carried along.
        Me.Text = "QUẢN TRỊ MỞ NGƯỢC"
        ' chay ngay dau thang
        Me.txt_tu_ngay.EditValue = Date.Now.AddDays(Date.Now.Day * -1 + 1)
        ' chay cuoi thang
        Me.ToDateEdit.EditValue = Date.Now.AddDays(Date.Now.Day * -1 + 1).AddMonths(1).AddDays(-1)

        ' The month combo shows the same month as a bare number, for example "3", which the month
        ' handler reads back with CInt.
        Me.MonthComboBox.Text = Date.Now.AddDays(Date.Now.Day * -1 + 1).Month.ToString

        ' All four grids start unbound, and the FocusedRowChanged handlers check DataSource before
        ' reading any cell.
        DetailGridControl.DataSource = Nothing
        VoucherGridControl.DataSource = Nothing
        DmGridControl.DataSource = Nothing
        FixedAssetGridControl.DataSource = Nothing

        Call Load_Goi_y()


    End Sub

    ''' <summary>
    ''' Items are added in a fixed order, and Cmd_Xu_Ly_Click picks each job by its position 0 to 9.
    ''' Inserting or reordering an entry shifts every job after it.
    ''' </summary>
    Private Sub Load_Goi_y()

        Lst_DanhMuc_XuLy.Items.Add("Cập nhật phát sinh trong tháng [ BP_BH_BAN_HANG ] - [ BP_BH_THANH_TOAN ]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật phát sinh trong tháng [ BP_BH_DA_HANG ] - [ BP_BH_TRA_NCC ]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật phát sinh trong tháng [ BP_BH_HDBH ]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật phát sinh trong tháng [ BP_BH_PHIEU_NHAP ] - [ BP_BH_HANG_BL ]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật phát sinh trong tháng [ BP_BH_PHIEU_XUAT ] - [ BP_BH_TRA_VTHH ]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật số nhỏ đến [BN_DM_VATTU] Đặc tính [GB]")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật headon theo Chứng tù trong tháng - Bảng vật tư")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật lại điểm tích lũy cho khách hàng")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật lại Khách hàng có điểm tích lũy")
        Lst_DanhMuc_XuLy.Items.Add("Cập nhật trông xe trong tháng ")

    End Sub

    ''' <summary>
    ''' F3 in the top list reloads it from the server with the current date range.
    ''' </summary>
    Private Sub Grid_dm_Control_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DmGridControl.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.F3
                Call Bo_loc()
        End Select

    End Sub

    Private Sub Grid_dm_View_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles DmGridView.FocusedRowChanged

        ' Cell reads are skipped while the list has no data source.
        If DmGridControl.DataSource IsNot Nothing Then

            ' GetFocusedRowCellValue returns Object, and each assignment converts it to String
            ' implicitly. The values are kept in fields because the loading methods read ma_ct and
            ' SC from them, not from the grid.
            ma_ct = DmGridView.GetFocusedRowCellValue("ma_ct")
            ngay_ct = DmGridView.GetFocusedRowCellValue("ngay_ct")
            Gio_ct = DmGridView.GetFocusedRowCellValue("gio_ct")
            mau_in = DmGridView.GetFocusedRowCellValue("mau_in")
            Kieu_in = DmGridView.GetFocusedRowCellValue("kieu_in")
            so_ct = DmGridView.GetFocusedRowCellValue("so_ct")
            so_ct_goc = DmGridView.GetFocusedRowCellValue("so_ct_goc")
            ma_kho = DmGridView.GetFocusedRowCellValue("ma_kho")
            ma_qs = DmGridView.GetFocusedRowCellValue("ma_qs")
            SC = DmGridView.GetFocusedRowCellValue("SC")
            ma_dt = DmGridView.GetFocusedRowCellValue("ma_dt")


            ' Both lower grids are cleared first. An SDO row therefore leaves them empty, and any
            ' other row shows only freshly loaded vouchers.
            DetailGridControl.DataSource = Nothing
            VoucherGridControl.DataSource = Nothing
            If ma_ct.ToString.Trim.ToUpper <> "SDO" Then
                Call Load_Chi_Tiet_Table()
            End If

        End If


    End Sub

    ''' <summary>
    ''' Fills the top list from Lay_Danh_Muc_Nguoc for the range in the two date edits, then binds
    ''' the grid to a fresh DataView.
    ''' </summary>
    Private Sub Bo_loc()
        Try
            ' Cac gia tri so sanh ngay thang
            DetailGridControl.DataSource = Nothing
            So_sanh_ngay_tu = CDate(Me.txt_tu_ngay.EditValue).Date
            So_sanh_ngay_den = CDate(Me.ToDateEdit.EditValue).Date
            ' Cac gia tri hien thi ngay thang
            Tu_ngay = Me.txt_tu_ngay.Text
            den_ngay = Me.ToDateEdit.Text
            ' lay data 
            cmd1 = New SqlCommand()
            cmd1.Connection = Sqlconn
            cmd1.CommandText = "Lay_Danh_Muc_Nguoc"

            cmd1.CommandType = CommandType.StoredProcedure
            ' The dates are sent as the edits' display text, not as Date values as in
            ' Chay_procedure, so the server gets whatever format the edits show.
            cmd1.Parameters.AddWithValue("@t_ngay", Tu_ngay)
            cmd1.Parameters.AddWithValue("@d_ngay", den_ngay)

            ' A timeout of 0 lets the command run with no time limit.
            cmd1.CommandTimeout = 0
            Sqlda1_Du_lieu = New SqlDataAdapter(cmd1)
            DT_Du_lieu = New DataTable
            ' The builder is tied to the adapter, and both are kept in fields and disposed when
            ' the form closes.
            scb_du_lieu = New SqlCommandBuilder(Sqlda1_Du_lieu)
            Sqlda1_Du_lieu.Fill(DT_Du_lieu)
            DV_Du_lieu = New DataView(DT_Du_lieu)
            DmGridControl.DataSource = DV_Du_lieu

        Catch ex As Exception
            ' On failure the full exception text is shown, and the list keeps its previous data
            ' source.
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Lỗi")

        End Try


    End Sub


    Private Sub CmdMoBravalia_Click(sender As System.Object, e As System.EventArgs) Handles OpenFixedAssetButton.Click
        Call Bo_loc()
    End Sub

    ''' <summary>
    ''' Rebuilds the range from the chosen month in the current year. New Date throws for a month
    ''' outside 1 to 12. Because vnow is already the 1st, vnow.Day * -1 + 1 is 0, so the first
    ''' AddDays leaves it unchanged.
    ''' </summary>
    Private Sub txt_ngay_ct_moi_EditValueChanged(sender As Object, e As System.EventArgs) Handles MonthComboBox.SelectedIndexChanged
        Me.txt_tu_ngay.EditValue = New Date(Date.Now.Year, CInt(Me.MonthComboBox.Text), 1)
        ' chay cuoi thang
        Dim vnow As DateTime = New Date(Date.Now.Year, CInt(Me.MonthComboBox.Text), 1)
        ' Example: for March, vnow is 1 March, AddMonths(1) gives 1 April, and AddDays(-1) gives
        ' 31 March. Both dates come from the selected month.
        Me.ToDateEdit.EditValue = vnow.AddDays(vnow.Day * -1 + 1).AddMonths(1).AddDays(-1)

    End Sub


    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the job chosen in the list, matched by position. With no selection, SelectedIndex is -1
    ''' and nothing runs. Entries 0 to 5 send the form's date range, while 6 to 9 call parameterless
    ''' procedures after clearing the voucher grid.
    ''' </summary>
    Private Sub Cmd_Xu_Ly_Click(sender As System.Object, e As System.EventArgs) Handles ProcessButton.Click

        If Lst_DanhMuc_XuLy.SelectedIndex = 0 Then

            Chay_procedure("Mo_nguoc_Ban_Hang_thanh_toan")

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 1 Then

            Chay_procedure("Mo_nguoc_Da_Hang_tra_hang")

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 2 Then

            Chay_procedure("Mo_nguoc_HDBH")

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 3 Then


            Chay_procedure("Mo_nguoc_Phieu_Nhap")

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 4 Then

            Chay_procedure("Mo_nguoc_Phieu_Xuat")

        End If

        ' Entry 5 also goes through Chay_procedure, so it gets the same date range as entries 0 to
        ' 4.
        If Lst_DanhMuc_XuLy.SelectedIndex = 5 Then

            Call Update_Nho_Den_So_Nho_Hon()

        End If

        ' Entries 6 to 9 run without the date range.
        If Lst_DanhMuc_XuLy.SelectedIndex = 6 Then

            Call Update_Head_On()

        End If


        If Lst_DanhMuc_XuLy.SelectedIndex = 7 Then

            Call Update_Diem_Tich_Luy()

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 8 Then

            Call Update_Khach_Hang_Co_Diem_Tich_Luy()

        End If

        If Lst_DanhMuc_XuLy.SelectedIndex = 9 Then

            Call Update_Trong_Xe()

        End If


    End Sub

#Region "XU LY BẢNG"
    Private Sub Chay_procedure(ByVal procedure As String)
        Dim command As SqlCommand
        command = New SqlCommand()
        command.Connection = SqlConn
        command.CommandText = procedure
        command.CommandType = CommandType.StoredProcedure
        command.Parameters.AddWithValue("@t_ngay", CDate(Me.txt_tu_ngay.EditValue).Date)
        command.Parameters.AddWithValue("@d_ngay", CDate(Me.ToDateEdit.EditValue).Date)
        command.CommandTimeout = 0
        ' ExecuteNonQuery returns the affected row count, or -1 when the procedure sets NOCOUNT
        ' ON. Any such count shows the completion message; errors raise exceptions.
        Dim login_rs As Integer = command.ExecuteNonQuery

        If login_rs >= -1 Then
            MsgBox("Mo nguoc hoan tat")
        Else
            MsgBox(" Mo nguoc bi loi . Xin vui long kiem tra lai ")
        End If
    End Sub


#End Region


#Region "CHI TIET CUA BẢNG"


    ''' <summary>
    ''' Loads the vouchers linked to the focused list row, keyed by the cached ma_ct and SC. It
    ''' binds a new table to the voucher grid on every call.
    ''' </summary>
    Private Sub Load_Chi_Tiet_Table()
        ' KIỂM TRA CHI TIẾT CỦA TABLE 
        Dim dt As DataTable
        Dim cmd1 As SqlCommand
        Dim sqlda As SqlDataAdapter
        dt = New DataTable
        cmd1 = New SqlCommand()
        cmd1.Connection = SQLconn
        cmd1.CommandText = "Lay_Chi_tiet_Table"
        cmd1.CommandType = CommandType.StoredProcedure
        cmd1.Parameters.AddWithValue("@Ma_ct", ma_ct)
        cmd1.Parameters.AddWithValue("@SC", SC)
        cmd1.CommandTimeout = 0
        sqlda = New SqlDataAdapter(cmd1)
        sqlda.Fill(dt)
        VoucherGridControl.DataSource = dt

    End Sub

    ''' <summary>
    ''' Ctrl+E in the voucher grid opens the focused voucher's related document, and a plain E does
    ''' nothing.
    ''' </summary>
    Private Sub Grid_1_ChungTu_Control_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles VoucherGridControl.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.E
                If e.Control = True Then
                    Call Lay_CT_ChiTiet()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The empty table is bound before loading, so a code not matched below leaves the detail grid
    ''' empty instead of showing the previous voucher's details.
    ''' </summary>
    Private Sub Grid_1_ChungTu_View_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles VoucherGridView.FocusedRowChanged
        DetailGridControl.DataSource = Nothing
        Dim dt As DataTable
        dt = New DataTable
        Dim cmd1 As SqlCommand
        Dim sqlda As SqlDataAdapter
        DetailGridControl.DataSource = dt

        If VoucherGridControl.DataSource IsNot Nothing Then
            ' The voucher grid names its page column So_trang, while the detail grid uses
            ' So_trang_lq, and both end up in So_trang_lq.
            So_trang_lq = VoucherGridView.GetFocusedRowCellValue("So_trang")

            Ma_ct_lq = VoucherGridView.GetFocusedRowCellValue("ma_ct_lq")

            MD_lq = VoucherGridView.GetFocusedRowCellValue("Md_lq")

            ' Each of the seven related codes below maps to one procedure, and any other code
            ' loads nothing.
            If Ma_ct_lq.ToString.Trim.ToUpper = "PN" Then
                Commad_table(cmd1, sqlda, dt, "MO_NGUOC_PHIEU_NHAP")
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "PX" Then
                Commad_table(cmd1, sqlda, dt, "MO_NGUOC_PHIEU_XUAT")
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "HG" Then
                Commad_table(cmd1, sqlda, dt, "Lay_CHITIET_Replace_BAN_HANG_BP_BH_BAN_HANG")
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "HD" Then
                Commad_table(cmd1, sqlda, dt, "Lay_CHITIET_Replace_HOA_DON_BP_BH_HDBH")
            End If
            If Ma_ct_lq.ToString.Trim.ToUpper = "HT" Then
                Commad_table(cmd1, sqlda, dt, "Lay_CHITIET_Replace_BAN_HANG_BP_BH_THANH_TOAN")
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "DH" Then
                Commad_table(cmd1, sqlda, dt, "Lay_CHITIET_Replace_MUA_HANG_BP_BH_DA_HANG")
            End If
            If Ma_ct_lq.ToString.Trim.ToUpper = "TN" Then
                Commad_table(cmd1, sqlda, dt, "Lay_CHITIET_Replace_MUA_HANG_tra_hang_BP_BH_TRA_NCC")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills dt through the form-level cmd1 with five parameters, then rebinds the detail grid to
    ''' dt. SC and ma_ct come from the top list's focused row and the other three from the focused
    ''' voucher row, so both grids must have been focused in that order.
    ''' </summary>
    Private Sub Commad_table(ByVal cmd As SqlCommand, ByVal sqlda As SqlDataAdapter, ByVal dt As DataTable, ByVal procedure As String)
        cmd1 = New SqlCommand()
        cmd1.Connection = SQLconn
        cmd1.CommandText = procedure

        cmd1.CommandType = CommandType.StoredProcedure
        cmd1.Parameters.AddWithValue("@SC", SC)
        cmd1.Parameters.AddWithValue("@Ma_ct_lq", Ma_ct_lq)
        cmd1.Parameters.AddWithValue("@So_trang_lq", So_trang_lq)
        cmd1.Parameters.AddWithValue("@MD_lq", MD_lq)
        cmd1.Parameters.AddWithValue("@Ma_ct", ma_ct)
        cmd1.CommandTimeout = 0
        sqlda = New SqlDataAdapter(cmd1)
        sqlda.Fill(dt)
        DetailGridControl.DataSource = dt

    End Sub
    ''' <summary>
    ''' Ctrl+E in the detail grid opens the document of the focused detail row.
    ''' </summary>
    Private Sub Grid_Chitiet_Control_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DetailGridControl.KeyDown
        Select Case e.KeyCode
            Case Is = Keys.E
                If e.Control = True Then
                    Call Lay_CT()
                End If
        End Select
    End Sub
#End Region

#Region "LAY CHI TIET THEO DIỀU KIỆN SO SANH BẢNG"

    ''' <summary>
    ''' Reads the related code, page and Md_lq of the focused detail row and passes them to the
    ''' entry form for that code. A row without a code exits before any form opens.
    ''' </summary>
    Private Sub Lay_CT()


        If DetailGridControl.DataSource Is Nothing Then
            Exit Sub
        Else

            So_trang_lq = DetailGridView.GetFocusedRowCellValue("So_trang_lq")
            Ma_ct_lq = DetailGridView.GetFocusedRowCellValue("Ma_ct_lq")
            MD_lq = DetailGridView.GetFocusedRowCellValue("Md_lq")
            If Ma_ct_lq Is Nothing Then Exit Sub

            If Ma_ct_lq.ToString.Trim.ToUpper = "PN" Then

                Frm_nhap_mat_hang_HH.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "PX" Then

                Frm_xuat_hang_hoa_vat_tu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "HG" Then

                Frm_Ban_Hang_Hang_Hoa.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
            End If


            ' DH and TN both open Frm_Mua_Hang_Dich_Vu with the same arguments.
            If Ma_ct_lq.ToString.Trim.ToUpper = "DH" Then

                Frm_Mua_Hang_Dich_Vu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "TN" Then

                Frm_Mua_Hang_Dich_Vu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
            End If

            ' The HD and HT forms take only the page value.
            If Ma_ct_lq.ToString.Trim.ToUpper = "HD" Then

                Frm_Hoa_don_ban_hang.Chuyen_tu_phieu_bravalia(So_trang_lq)
            End If

            If Ma_ct_lq.ToString.Trim.ToUpper = "HT" Then

                frm_thu_tien.Chuyen_tu_phieu_bravalia(So_trang_lq)
            End If


        End If

    End Sub


    ''' <summary>
    ''' Uses the same dispatch as Lay_CT but reads the focused voucher-grid row, whose page column
    ''' is So_trang.
    ''' </summary>
    Private Sub Lay_CT_ChiTiet()

        So_trang_lq = VoucherGridView.GetFocusedRowCellValue("So_trang")
        Ma_ct_lq = VoucherGridView.GetFocusedRowCellValue("Ma_ct_lq")
        Md_lq = VoucherGridView.GetFocusedRowCellValue("Md_lq")
        If Ma_ct_lq Is Nothing Then Exit Sub
        If Ma_ct_lq.ToString.Trim.ToUpper = "PN" Then

            Frm_nhap_mat_hang_HH.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)

        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "PX" Then

            Frm_xuat_hang_hoa_vat_tu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)

        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "HG" Then

            Frm_Ban_Hang_Hang_Hoa.Chuyen_tu_phieu_bravalia(So_trang_lq, Md_lq)
        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "DH" Then

            Frm_Mua_Hang_Dich_Vu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)
        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "TN" Then

            Frm_Mua_Hang_Dich_Vu.Chuyen_tu_phieu_bravalia(So_trang_lq, MD_lq)

        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "HD" Then

            Frm_Hoa_don_ban_hang.Chuyen_tu_phieu_bravalia(So_trang_lq)
        End If

        If Ma_ct_lq.ToString.Trim.ToUpper = "HT" Then

            frm_thu_tien.Chuyen_tu_phieu_bravalia(So_trang_lq)

        End If

    End Sub


#End Region

#Region "UPDATE GOI_Y"

    Private Sub Update_Nho_Den_So_Nho_Hon()

        Call Chay_procedure("Update_Nho_Den")


    End Sub

    ''' <summary>
    ''' The four update jobs share one pattern. After Timkiem_View on the voucher view, every
    ''' voucher row is selected and deleted and the procedure runs without parameters.
    ''' Lay_CT_ChiTiet then reads whatever voucher row is focused, and exits if its code is Nothing.
    ''' </summary>
    Private Sub Update_Head_On()

        Timkiem_View(VoucherGridView.Name)
        ' With the grid bound to a DataTable, deleting rows only changes that table, because
        ' nothing here writes them back to the server.
        VoucherGridView.SelectAll()
        VoucherGridView.DeleteSelectedRows()
        Call Chay_Thu_tuc("Cap_Nhat_Headon")
        Call Lay_CT_ChiTiet()

    End Sub

    Private Sub Update_Diem_Tich_Luy()

        Timkiem_View(VoucherGridView.Name)
        VoucherGridView.SelectAll()
        VoucherGridView.DeleteSelectedRows()
        Call Chay_Thu_tuc("Tich_Diem_Tich_Luy")
        Call Lay_CT_ChiTiet()

    End Sub
    Private Sub Update_Khach_Hang_Co_Diem_Tich_Luy()

        Timkiem_View(VoucherGridView.Name)
        VoucherGridView.SelectAll()
        VoucherGridView.DeleteSelectedRows()
        Call Chay_Thu_tuc("Khach_Hang_Co_Diem_Tich_Luy")
        Call Lay_CT_ChiTiet()

    End Sub

    Private Sub Update_Trong_Xe()

        Timkiem_View(VoucherGridView.Name)
        VoucherGridView.SelectAll()
        VoucherGridView.DeleteSelectedRows()
        Call Chay_Thu_tuc("Trong_Xe")
        Call Lay_CT_ChiTiet()

    End Sub

    ''' <summary>
    ''' Runs a parameterless procedure through a data adapter with a 100-second timeout. Fill opens
    ''' SQLconn if it is closed, and any result set goes into a local table that is dropped when the
    ''' method returns.
    ''' </summary>
    Private Sub Chay_Thu_tuc(ByVal ten_thu_tuc As String)
        Dim com As New SqlCommand
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter
        com.CommandText = ten_thu_tuc
        com.CommandType = CommandType.StoredProcedure
        com.CommandTimeout = 100
        com.Connection = SQLconn
        da = New SqlDataAdapter(com)
        da.Fill(dt)
    End Sub
#End Region


    ''' <summary>F3 in the Bravalia grid reloads the voucher list, as in the list itself.</summary>
    Private Sub Grid_Bravalia_Control_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F3 Then Call Bo_loc()
    End Sub

    ''' <summary>The voucher list's adapter and command builder go with the form.</summary>
    Private Sub frm_quantri_nguoc_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs)
        ' The builder is disposed before the adapter it was built on.
        If scb_du_lieu IsNot Nothing Then scb_du_lieu.Dispose()
        If Sqlda1_Du_lieu IsNot Nothing Then Sqlda1_Du_lieu.Dispose()
    End Sub

End Class
