Imports System.Data.SqlClient
''' <summary>
''' Joins the designer partial class, which declares the controls and the Dispose override.
''' </summary>
Public NotInheritable Class MaterialQuantityForm
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Khai bao bien - bang tu"
    Dim connect As SqlConnection
    Dim com As SqlDataAdapter
    Dim dtb As DataTable
    Dim dtcbo_Matk As DataTable
    Dim Row_Selected As Integer
    Dim lngMa1 As Integer
    Dim strSql As String
    Dim code_Dg, name_dg, code_3, name_3 As String
    Dim ma_lenhsx, ma_bophan As String
    Dim Luongnguyenlieu As Double
#End Region

    ''' <summary>The months (the working month chosen), phases 1 to 3, the accounts (621 chosen) and the materials.</summary>
    Private Sub MaterialQuantityForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        MonthComboBox.Properties.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) CObj(m.ToString("00"))).ToArray())
        StageComboBox.Properties.Items.AddRange(New Object() {"1", "2", "3"})
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1 : StageComboBox.SelectedIndex = 0
        AccFill(AccountLookup, SqlAccounts) : AccountLookup.EditValue = "621"
        AccFill(MaterialCodeLookup, "SELECT Ma_vt, ten_nguyenlieu, dvt FROM timnguyenlieu ORDER BY Ma_vt")
    End Sub

    ''' <summary>Each material's quantity for the phase's products of the month: their quantities (Sl_thanh_pham) times the month's norms (ktmuahangck).</summary>
    Private Sub ListMaterialButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListMaterialButton.Click
        strSql = G.Von_bang_ngay.Year & MonthComboBox.Text : lngMa1 = CInt(Val(StageComboBox.Text))
        dtb = AccQuery("SELECT k.ma_nl, n.ten_nguyenlieu, n.dvt, SUM(s.So_luong * k.dinhmuc_1_sp) AS So_luong FROM Sl_thanh_pham s JOIN ktmuahangck k ON k.ma_tp = s.Ma_vt AND k.giaidoan = s.Thang" &
                       " JOIN timnguyenlieu n ON n.Ma_vt = k.ma_nl WHERE s.Thang = @p0 AND s.Giai_doan = @p1 GROUP BY k.ma_nl, n.ten_nguyenlieu, n.dvt ORDER BY k.ma_nl", {strSql, lngMa1})
        CatGrid(IngredientGrid, dtb, "ma_nl|Nguyên liệu", "ten_nguyenlieu|Tên", "dvt|ĐVT", "So_luong|Số lượng")
    End Sub

    ''' <summary>Enter on a material takes it to the fields to change its quantity.</summary>
    Private Sub IngredientGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles IngredientGrid.KeyDown
        If e.KeyCode <> Keys.Enter OrElse IngredientGridView.GetFocusedDataRow() Is Nothing Then Return
        Row_Selected = IngredientGridView.FocusedRowHandle
        MaterialCodeLookup.EditValue = IngredientGridView.GetFocusedRowCellValue("ma_nl")
        MaterialQuantityBox.Text = CStr(IngredientGridView.GetFocusedRowCellValue("So_luong"))
        MaterialQuantityBox.Focus()
    End Sub

    Private Sub MaterialCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MaterialCodeLookup.EditValueChanged
        Dim t = TryCast(MaterialCodeLookup.Properties.DataSource, DataTable)
        Dim r = If(t Is Nothing, Nothing, t.Select("Ma_vt = '" & AccValue(MaterialCodeLookup).Replace("'", "''") & "'").FirstOrDefault())
        MaterialNameBox.Text = If(r Is Nothing, "", r("ten_nguyenlieu").ToString()) : MaterialUnitLabel.Text = If(r Is Nothing, "", r("dvt").ToString())
    End Sub

    Private Sub MaterialQuantityBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MaterialQuantityBox.KeyDown
        If e.KeyCode = Keys.Enter Then NextMaterialButton.PerformClick()
    End Sub

    ''' <summary>The quantity typed goes on the material's line (added when the list lacks it); the next material comes to the fields.</summary>
    Private Sub NextMaterialButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextMaterialButton.Click
        If dtb Is Nothing OrElse MaterialNameBox.Text = "" Then Return
        code_3 = AccValue(MaterialCodeLookup) : Luongnguyenlieu = Val(MaterialQuantityBox.Text)
        Dim r = dtb.Select("ma_nl = '" & code_3.Replace("'", "''") & "'").FirstOrDefault()
        If r Is Nothing Then r = dtb.Rows.Add(code_3, MaterialNameBox.Text, MaterialUnitLabel.Text)
        r("So_luong") = Luongnguyenlieu
        Row_Selected = dtb.Rows.IndexOf(r) + 1
        If Row_Selected < dtb.Rows.Count Then
            IngredientGridView.FocusedRowHandle = Row_Selected
            MaterialCodeLookup.EditValue = dtb.Rows(Row_Selected)("ma_nl") : MaterialQuantityBox.Text = dtb.Rows(Row_Selected)("So_luong").ToString()
        End If
    End Sub

    ''' <summary>
    ''' The quantities as the month's material issue (PX NLyyyyMM-phase, on its last day) from 152 to the account chosen, in place of
    ''' that issue made before; priced by the month-end warehouse processing. Nothing listed, an account not in the chart or a locked month is refused.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        code_Dg = AccValue(AccountLookup)
        If dtb Is Nothing OrElse dtb.Rows.Count = 0 OrElse Not CatHas("dmtk", "Tk = @p0", code_Dg) Then CatRefuse("Chưa tính nguyên liệu hoặc chưa chọn tài khoản.") : Return
        Dim d = Date.ParseExact(strSql, "yyyyMM", Globalization.CultureInfo.InvariantCulture).AddMonths(1).AddDays(-1), so = "NL" & strSql & "-" & lngMa1
        If MonthLocked(d) Then MsgBox("Tháng " & Format(d, "MM/yyyy") & " đã khóa.", MsgBoxStyle.Exclamation) : Return
        AccExec("DELETE FROM Ct WHERE ma_ct = 'PX' AND so_ct = @p0", so)
        For Each r In dtb.Select("So_luong > 0")
            AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, ma_vt, so_luong) VALUES ('PX', @p0, @p1, @p2, @p3, '152', @p4, @p5)", so, d, "Xuất nguyên liệu theo định mức", code_Dg, r("ma_nl"), r("So_luong"))
        Next
        MsgBox("Đã ghi phiếu xuất " & so & ".", MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class

