' Collects options for a processing run and passes them to a new mm form, which is shown modally.
' On load it sets the period, fixes the month to the current one and lists in AccountGridView the
' accounts ending in '154' or '156'. It also lists in UnprocessedWarehouseEdit the warehouses not
' typed into WarehouseCodeEdit. The account buttons compare the number of chosen rows (dn154) with
' the total (tn154), and the warehouse button keeps the first typed code in s_ma_kho.
' TransferModeRadio decides which warehouse controls can be used. When processing starts, a query
' on Tmp_tkTonKho must return an open recordset before the fields are copied to mm.
Imports Xceed.Grid
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class WarehouseTransferForm

    Dim i_Thang As Integer
    Dim i_Nam As Integer
    ''' <summary>
    ''' tn154 is the row count of AccountGridView after nf_Tim_Tk, and dn154 is how many of those
    ''' rows are chosen; equal values mean every account is in use, which Cmd_XuLy_Click checks
    ''' twice.
    ''' </summary>
    Dim tn154 As Integer
    Dim dn154 As Integer
    Dim s_Matk As String
    Dim s_ma_kho As String
    Dim s_Kcode As String
    Dim s_SQL As String
    ''' <summary>
    ''' Holds chosen account codes as a quoted list: a leading quote, then each code followed by
    ''' "','"; for example 154 and 1154 give '154','1154',' .
    ''' </summary>
    Dim s_Batdau As String
    Dim S_Ma_Kho_PCK As String
    Dim s_sqlhanghoa As String
    Dim d_Tu As Date
    Dim d_Den As Date

    Private Sub WarehouseTransferForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub WarehouseTransferForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '--------------------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Mo_ket_noi_SQL()
        DatabaseListLabel.Text = TenSoTongHop & ": " & tenDB & "              Ngày hiện tại của máy: " & Format(Now, "dd/MM/yyyy")
        '--------------------------------------------------------------------------------------------------------
        If TuNgay = #1/1/1900# Or DenNgay = #1/1/1900# Then  'ngày đang sử dụng 
            d_Tu = "01/01/" & Format(Now, "yyyy")
        Else
            d_Tu = TuNgay
        End If
        If DenNgay <> #1/1/1900# Then
            d_Den = DenNgay
        Else
            d_Den = "31/12/" & Format(Now, "yyyy")
        End If
        s_Matk = l_tk
        '--------------------------------------------------------------------------------------------------------
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        MonthComboBox.SelectedText = Format(Now, "MM")
        ' The month is fixed to the current one and locked, and i_Thang is read from it right
        ' after (from its text: setting SelectedText leaves nothing selected).
        MonthComboBox.Enabled = False
        '--------------------------------------------------------------------------------------------------------
        i_Thang = MonthComboBox.Text
        FromDateEdit.Text = d_Tu
        txt_Den_ngay.Text = d_Den
        ' Order matters here: nf_Tim_Tk sets tn154 and dn154 before the buttons or Cmd_XuLy_Click
        ' read them, and nf_ren_dong_grid builds its list from WarehouseCodeEdit's value at load
        ' time.
        nf_Tim_Tk()
        nf_ren_dong_grid(UnprocessedWarehouseEdit)
        Ngan_giao_dien_chuyen_kho()
        Icon = Global.App.My.Resources.Resource.quyn
        txt_Den_ngay.Enabled = False
        Cmd_ChonTungTK.Enabled = False
        SelectAllAccountsButton.Enabled = False
        SelectWarehouseButton.Enabled = False
        SelectAllWarehousesButton.Enabled = False
        ' Mo_ket_noi_SQL runs again inside the calls above, so Ngat_ket_noi_SQL at this point is
        ' the single close for the whole load sequence.
        Ngat_ket_noi_SQL()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Thoat.Click
        Me.Close()
    End Sub

    Private Sub Cmd_XuLy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessButton.Click
        Me.Cursor = Cursors.WaitCursor
        '-----------------------------------------------------------------------------
        '-----------------------------------------------------------------------------
        Mo_ket_noi_SQL()
        '-----------------------------------------------------------------------------
        If tn154 = dn154 Then
            e_sql = "Select '' As Ma_Kho " & vbCrLf
        Else
            e_sql = "Select Mk_Kho As Ma_Kho " & vbCrLf
        End If
        e_sql = e_sql & "From Tmp_tkTonKho " & vbCrLf
        e_sql = e_sql & "Group by Mk_kho"
        Goi_SQL_Orders(e_sql)
        '-----------------------------------------------------------------------------
        If x_Rst.State = 0 Then
            MsgBox("Chưa tính tồn đầu kỳ ! Mời kiểm tra vào Hệ thống vào Tồn kho Tính tồn đầu kỳ")
            Ngat_ket_noi_SQL()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        '-----------------------------------------------------------------------------
        Ngat_ket_noi_SQL()
        Me.Cursor = Cursors.Arrow
        Dim afrm As New mm
        afrm.Opt_ppvTSTGTT.Checked = ClearPackageCheck.Checked
        afrm.Opt_XuLyGiaVon.Checked = SoleProcessCheck.Checked
        afrm.Opt_XuLyDuCok.Checked = 1
        afrm.opt_bq.Checked = AllWarehousesCheck.Checked
        afrm.s_ma_kho_pck = S_Ma_Kho_PCK
        afrm.Txt_KhoKPXL.Text = UnprocessedWarehouseEdit.Text
        afrm.i_Thang = i_Thang
        afrm.i_Nam = i_Nam
        afrm.tn154 = tn154
        afrm.dn154 = dn154
        ' mm receives the account of the focused grid row, not the s_Matk field set during load.
        afrm.s_Matk = AccountGridView.GetRowCellDisplayText(AccountGridView.FocusedRowHandle, "TK")
        afrm.s_Mak_Kho = s_ma_kho
        afrm.s_sqlhanghoa = s_sqlhanghoa
        afrm.opt_XuatExcel.Checked = ExportToExcelCheck.Checked
        ' opt_CoTkKho is checked only when a subset of the accounts was chosen, matching the
        ' Mk_Kho branch of the query above.
        If tn154 = dn154 Then
            afrm.opt_CoTkKho.Checked = False
        Else
            afrm.opt_CoTkKho.Checked = True
        End If
        afrm.txt_Makho.Text = WarehouseCodeEdit.Text
        afrm.txt_MaKhoChuanCK.Text = txt_MaKhoChuanCK.Text
        afrm.s_sql = s_SQL
        '----------------- ghi nhận nghiệp vụ xử lý chuyển kho ------------------------------------------
        '------------------------------------------------------------------------------------------------
        If TransferModeRadio.SelectedIndex = 0 Then
            afrm.Opt_GopTheoHoaDon.Checked = 1
        End If
        If TransferModeRadio.SelectedIndex = 1 Then
            afrm.Opt_GopTheoNghiepVu.Checked = 1
        End If
        '-------------------------------------------------------------------------------------
        afrm.s_kcode = s_Kcode
        '-------------------------------------------------------------------------------------
        afrm.ShowDialog()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub thang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthComboBox.SelectedIndexChanged

    End Sub

    Private Sub nf_Tim_Tk()
        '-------------------------------------------------------------------------------------------------------------------------------------
        Mo_ket_noi_SQL()
        Dim s1 As String
        s1 = thu_vien_anh_VS16 & vbCrLf
        s1 = s1 & "Declare @SoTk as Nvarchar(30)" & vbCrLf
        ' Quotes in the account code are doubled so it stays one SQL literal; the function's
        ' result 1 picks the suffix '156', otherwise '154'.
        s1 = s1 & "Set @SoTk= Case when dbo.fTK_124_156('" & Replace(s_Matk, "'", "''") & "') = 1 Then '156' else '154' End" & vbCrLf
        s1 = s1 & "Select Matkhoan as TK From bDanhMucTaiKhoanKhoan" & vbCrLf
        ' Only the last three characters are compared, so with '156' an account 156 or 1156 is
        ' listed but 1561 is not.
        s1 = s1 & "Where Right(Matkhoan,3)= @SoTk"
        Goi_SQL_Orders(s1)
        AccountGridView.MoveFirst()
        ' Both counters get the full row count, so every account counts as chosen until a
        ' selection button lowers dn154; the connection stays open for the caller to close.
        tn154 = AccountGridView.DataRowCount
        dn154 = AccountGridView.DataRowCount
        '-------------------------------------------------------------------------------------------------------------------------------------------
    End Sub

    Private Sub Cmd_ChonAllTK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllAccountsButton.Click
        Mo_ket_noi_SQL()
        AccountGridView.MoveFirst()
        AccountGridView.SelectAll()
        Dim dtn154 As Integer
        s_Batdau = "'"
        Dim i As Integer
        ' Grid row indexes are zero-based, so i - 1 visits rows 0 to tn154 - 1; rows added after
        ' nf_Tim_Tk ran are not read.
        For i = 1 To tn154
            If AccountGridView.IsRowSelected(i - 1) = True Then
                s_Batdau = s_Batdau & AccountGridView.GetRowCellValue(i - 1, "TK") & "','"
                dtn154 = dtn154 + 1
            End If
        Next
        ' After SelectAll, dn154 equals tn154 as long as the grid still has tn154 rows, so
        ' Cmd_XuLy_Click takes the empty-code branch.
        dn154 = dtn154
        Cmd_ChonTungTK.Enabled = False
        SelectAllAccountsButton.Enabled = False
        Ngat_ket_noi_SQL()
        Ngan_giao_dien_chuyen_kho()
    End Sub

    Private Sub Cmd_ChonTungTK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_ChonTungTK.Click
        ' dn154 is reset and recounted from the rows selected now; for example, with 3 rows and
        ' rows 0 and 2 selected it becomes 2, which no longer equals tn154.
        If Cmd_ChonTungTK.Enabled = True Then
            dn154 = 0
            s_Batdau = "'"
            Dim i As Integer
            For i = 1 To tn154
                If AccountGridView.IsRowSelected(i - 1) = True Then
                    s_Batdau = s_Batdau & AccountGridView.GetRowCellValue(i - 1, "TK") & "','"
                    dn154 = dn154 + 1
                End If
            Next
        End If
        ' The selection is cleared and both account buttons are disabled, so only one choice per
        ' session can change dn154.
        AccountGridView.ClearSelection()
        Cmd_ChonTungTK.Enabled = False
        SelectAllAccountsButton.Enabled = False
    End Sub

    Private Sub Cmd_ChonAllKho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllWarehousesButton.Click
        ' Only the first comma-separated code is kept: "K01,K02" sets s_ma_kho to "K01". Empty
        ' text leaves s_ma_kho and the buttons unchanged.
        Dim T_Makho() As String = WarehouseCodeEdit.Text.Split(",")
        If WarehouseCodeEdit.Text <> "" Then
            AccountGridView.MoveFirst()
            s_ma_kho = T_Makho(0)
            SelectWarehouseButton.Enabled = False
            SelectAllWarehousesButton.Enabled = False
        End If
    End Sub

    Private Sub Cmd_ChonTungKho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectWarehouseButton.Click

    End Sub

    Private Sub Cmd_chon_152_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select152Button.Click

    End Sub

    Private Sub Cmd_chon_155_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select155Button.Click

    End Sub

    Private Sub Cmd_chon_156_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select156Button.Click

    End Sub

    Private Sub Cmd_chon_153_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select153Button.Click

    End Sub

    Private Sub Cmd_chon_157_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Select157Button.Click

    End Sub

    ''' <summary>
    ''' Reloads UnprocessedWarehouseEdit from bDanhMucMaKhoHang, leaving out the codes listed in
    ''' WarehouseCodeEdit; the editor is always the one filled.
    ''' </summary>
    Private Sub nf_ren_dong_grid(ByVal txt_trau As DevExpress.XtraEditors.TextEdit)
        '-----------------------------------------------------------------------------------------------------------------------------------------------
        UnprocessedWarehouseEdit.Properties.NullText = ""
        Mo_ket_noi_SQL()

        Dim s1 As String
        s1 = thu_vien_anh_VS16 & vbCrLf
        s1 = s1 & "Select *" & vbCrLf
        s1 = s1 & "From bDanhMucMaKhoHang  "
        ' Quotes are doubled and each comma becomes "','", so "K01,K02" gives Not In
        ' ('K01','K02'); codes are trimmed before they are compared.
        s1 = s1 & "Where Rtrim(ltrim(MK_Kho)) Not In ('" & Replace(Replace(WarehouseCodeEdit.EditValue, "'", "''"), ",", "','") & "') "
        s1 = s1 & " Order by MK_Kho"
        ' With no typed codes, the editor shows a prompt saying that leaving it blank adds
        ' nothing, and this text is also set as its value.
        If WarehouseCodeEdit.EditValue = "" Then
            UnprocessedWarehouseEdit.Properties.NullValuePrompt = "Bỏ trống không cộng thêm"
            UnprocessedWarehouseEdit.EditValue = "Bỏ trống không cộng thêm"
        End If
        Goi_SQL_Orders(s1)
        ' The editor is filled from the x_Rst result of the query just run, so the call must come
        ' after Goi_SQL_Orders.
        nf_Ren_Dong_Grid_Text_Edit(UnprocessedWarehouseEdit, x_Rst, "Ren_Dong", "")
    End Sub

    Private Sub chon_xu_ly_chuyen_kho(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferCheck.CheckedChanged
        ' Any error raised while reloading the list or the controls is caught and ignored, so the
        ' checkbox change still completes.
        Try
            nf_ren_dong_grid(UnprocessedWarehouseEdit)
            Ngan_giao_dien_chuyen_kho()
        Catch

        End Try
    End Sub

    Private Sub CmdXuLyGiaVon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessCostButton.Click

    End Sub

    Private Sub Opt_XuLyChuyenKho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransferModeRadio.SelectedIndexChanged
        Ngan_giao_dien_chuyen_kho()
    End Sub

    ''' <summary>
    ''' Sets which controls can be used for each TransferModeRadio index; index 2 matches no branch,
    ''' so the controls keep their current state.
    ''' </summary>
    Private Sub Ngan_giao_dien_chuyen_kho()
        If TransferModeRadio.SelectedIndex = 0 Then
            AllWarehousesCheck.Checked = True
            Group_ChonMaKhoChuanCK.Enabled = False
        End If
        If TransferModeRadio.SelectedIndex = 1 Then
            AllWarehousesCheck.Checked = True
            Group_ChonMaKhoChuanCK.Enabled = False
            SelectAllWarehousesButton.Enabled = False
            SelectWarehouseButton.Enabled = False
            WarehouseCodeEdit.Enabled = False
        End If
        ' Index 3 re-enables WarehouseCodeEdit and the warehouse buttons that Load disabled, while
        ' the Group_ChonMaKhoChuanCK group stays disabled.
        If TransferModeRadio.SelectedIndex = 3 Then
            Group_ChonMaKhoChuanCK.Enabled = False
            SelectAllWarehousesButton.Enabled = True
            SelectWarehouseButton.Enabled = True
            WarehouseCodeEdit.Enabled = True
        End If
    End Sub
End Class
