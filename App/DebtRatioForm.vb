' A data-entry form that keeps one ratio per month, partner and product in Ty_le_ytcp. On load it
' fills the two pickers and the grid for the starting month. Save checks the boxes, writes the
' row, reloads the grid and clears the product fields for the next entry. Enter on a grid row
' copies that row back into the boxes, and Delete removes the row. The ratio box and the
' percentage box mirror each other, and a dirty flag makes closing ask before an unsaved ratio is
' lost.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Public NotInheritable Class DebtRatioForm
    Private Msql As SqlConnection
    Private Msql_Da As SqlDataAdapter
    Private MDt As DataTable
    ''' <summary>
    ''' Set to 1 while RatioBox_EditValueChanged is running, so the handler cannot run again inside
    ''' itself while it updates the percentage box.
    ''' </summary>
    Private Processing As Integer
    Private Hsopen As Integer
    Private Hoso As String
    ''' <summary>
    ''' The month as six digits, year then month. ShowRatios sets it, and so does every save
    ''' attempt. Delete uses it as the month of the row.
    ''' </summary>
    Private MaChuky As String
    Private Prefix_ma As String
    Private MaSanPham As String
    Private MadvQl As String
    Private tensanpham As String
    ''' <summary>
    ''' A fraction, not a percent. For example, 0.25 means 25%.
    ''' </summary>
    Private TyLe As Double
    ''' <summary>
    ''' True while RatioBox holds text that has not been saved. NextButton_Click clears it, and Save
    ''' reaches NextButton_Click after a write.
    ''' </summary>
    Private Du_lieu_thay_doi As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf DebtRatioForm_FormClosing
        AddHandler Me.Load, AddressOf DebtRatioForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
        AddHandler SupplierLookup.KeyDown, AddressOf SupplierLookup_KeyDown
        AddHandler RatioBox.KeyDown, AddressOf RatioBox_KeyDown
        AddHandler RatioBox.EditValueChanged, AddressOf RatioBox_EditValueChanged
        AddHandler RatioPercentBox.KeyDown, AddressOf RatioPercentBox_KeyDown
        AddHandler MonthBox.KeyDown, AddressOf MonthBox_KeyDown
        AddHandler MachineLookup.KeyDown, AddressOf MachineLookup_KeyDown
    End Sub

    ''' <summary>The partners and products to choose from, the working month, its ratios.</summary>
    Private Sub DebtRatioForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(SupplierLookup, SqlPartners)
        AccFill(MachineLookup, SqlMaterials)
        ' Gives the month box the same yyyyMM shape that Save checks for.
        MonthBox.Text = G.Von_bang_ngay.ToString("yyyyMM")
        ShowRatios()
    End Sub

    ''' <summary>A ratio typed but not saved is lost only if the user agrees.</summary>
    Private Sub DebtRatioForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' If the user cancels here, the handler returns before the connection is disposed, so the
        ' form stays open and still usable.
        If Du_lieu_thay_doi AndAlso MsgBox("Tỷ lệ đang nhập chưa được lưu. Thoát?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then e.Cancel = True : Return
        If Msql IsNot Nothing Then Msql.Dispose()
    End Sub

    ''' <summary>The month's ratios (Ty_le_ytcp) in the grid.</summary>
    Private Sub ShowRatios()
        MaChuky = MonthBox.Text.Trim()
        ' The LEFT JOINs keep a ratio row in the grid even when its partner or product has left
        ' the catalogs. In that case the name column is empty.
        MDt = AccQuery("SELECT t.Ma_dtpn, d.Ten_dtpn, t.Ma_vt, v.Ten_vt, t.Ty_le FROM Ty_le_ytcp t LEFT JOIN dmdtpn d ON d.Ma_dtpn = t.Ma_dtpn LEFT JOIN dmvt v ON v.Ma_vt = t.Ma_vt WHERE t.Thang = @p0 ORDER BY t.Ma_dtpn, t.Ma_vt", {MaChuky})
        CatGrid(ItemGrid, MDt, "Ma_dtpn|Đối tượng", "Ten_dtpn|Tên đối tượng", "Ma_vt|Sản phẩm", "Ten_vt|Tên sản phẩm", "Ty_le|Tỷ lệ")
    End Sub

    ''' <summary>The partner's next product: the product and ratio emptied.</summary>
    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The partner and the month are kept, so the next product of the same partner can be
        ' entered at once. Clearing RatioBox also clears the percentage box through its change
        ' handler.
        MachineLookup.EditValue = Nothing : MachineNameBox.Text = "" : txt_dvt_tp.Text = "" : RatioBox.Text = "" : RatioPercentBox.Text = ""
        Du_lieu_thay_doi = False
        MachineLookup.Focus()
    End Sub

    ''' <summary>Writes the ratio of the partner and product in the month; a month not yyyyMM, a partner or product not in the catalogs, or a ratio outside 0 to 1 is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        MaChuky = MonthBox.Text.Trim() : MadvQl = AccValue(SupplierLookup) : MaSanPham = AccValue(MachineLookup) : TyLe = VcNum(RatioBox)
        ' Like "######" accepts exactly six digits. For example, "202405" passes, while "2024-5"
        ' and "20245" are refused.
        If Not MaChuky Like "######" OrElse Not CatHas("dmdtpn", "Ma_dtpn = @p0", MadvQl) OrElse Not CatHas("dmvt", "Ma_vt = @p0", MaSanPham) Then
            CatRefuse("Chưa nhập tháng (yyyyMM), đối tượng hoặc sản phẩm.") : MonthBox.Focus() : Return
        End If
        ' The bounds are 0 excluded and 1 included. So 0 is refused, 1 is saved as 100%, and 1.5
        ' is refused.
        If TyLe <= 0 OrElse TyLe > 1 Then CatRefuse("Tỷ lệ phải lớn hơn 0 và không quá 1 (100%).") : RatioBox.Focus() : Return
        CatWrite("Ty_le_ytcp", 3, {"Thang", "Ma_dtpn", "Ma_vt", "Ty_le"}, {MaChuky, MadvQl, MaSanPham, TyLe})
        ShowRatios()
        ' Clears the product fields and the dirty flag, so closing right after a save does not
        ' ask.
        NextButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Enter brings a ratio back into the boxes to be changed; Delete removes it.</summary>
    Private Sub ItemGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = Grid_KTTYLE_YTCP_View.GetFocusedDataRow()
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Setting RatioBox.EditValue fires RatioBox_EditValueChanged. That fills the
            ' percentage and marks the entry as unsaved until it is saved again.
            SupplierLookup.EditValue = r("Ma_dtpn") : MachineLookup.EditValue = r("Ma_vt") : RatioBox.EditValue = r("Ty_le")
            SupplierNameBox.Text = Convert.ToString(r("Ten_dtpn")) : MachineNameBox.Text = Convert.ToString(r("Ten_vt"))
            RatioBox.Focus()
        ElseIf e.KeyCode = Keys.Delete AndAlso MsgBox("Xóa tỷ lệ " & r("Ma_dtpn") & " - " & r("Ma_vt") & "?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
            ' The month comes from MaChuky, not from the row, because the grid query does not
            ' return the month column.
            AccExec("DELETE FROM Ty_le_ytcp WHERE Thang = @p0 AND Ma_dtpn = @p1 AND Ma_vt = @p2", MaChuky, r("Ma_dtpn"), r("Ma_vt"))
            ShowRatios()
        End If
    End Sub

    Private Sub SupplierLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only Enter fetches the name, so a partner chosen another way leaves SupplierNameBox
        ' unchanged.
        If e.KeyCode = Keys.Enter Then SupplierNameBox.Text = VcText("SELECT Ten_dtpn FROM dmdtpn WHERE Ma_dtpn = @p0", AccValue(SupplierLookup))
        AccEnterTab(e)
    End Sub

    Private Sub MachineLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' Two separate queries fetch the product's name and its unit (Dvt) for display only.
            ' Neither one is saved.
            tensanpham = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(MachineLookup))
            MachineNameBox.Text = tensanpham
            txt_dvt_tp.Text = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(MachineLookup))
        End If
        AccEnterTab(e)
    End Sub

    ''' <summary>Enter in the month shows that month's ratios.</summary>
    Private Sub MonthBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' ShowRatios reads the box again, so MaChuky follows the newly shown month.
        If e.KeyCode = Keys.Enter Then ShowRatios()
        AccEnterTab(e)
    End Sub

    Private Sub RatioBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>The ratio typed (or set) shows as a percentage too, and marks the entry as not saved.</summary>
    Private Sub RatioBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Processing = 1 Then Return
        Processing = 1
        ' For example, a ratio of 0.25 shows as 25. An empty ratio empties the percentage box
        ' instead of showing 0.
        RatioPercentBox.Text = If(RatioBox.Text.Trim() = "", "", CStr(VcNum(RatioBox) * 100))
        Processing = 0
        Du_lieu_thay_doi = RatioBox.Text.Trim() <> ""
    End Sub

    ''' <summary>Enter in the percentage sets the ratio from it.</summary>
    Private Sub RatioPercentBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' For example, 40 becomes a ratio of 0.4. That change fires the ratio handler, which
        ' writes 40 back into the percentage box.
        If e.KeyCode = Keys.Enter AndAlso RatioPercentBox.Text.Trim() <> "" Then RatioBox.Text = CStr(VcNum(RatioPercentBox) / 100)
        AccEnterTab(e)
    End Sub
End Class
