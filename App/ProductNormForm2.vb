' Lets the user pick a product group, edit one table of material norms for it, and save that table
' for every product in the group. Choosing a group fills its name and product count and loads the
' norms of its first product (by code order) into dt3, which the grid shows. Enter on a grid row
' copies its norm to the box; Enter in the box writes it back and moves down a row. Save writes
' dt3 once per product. The group table dtb and the chosen code code_xno are shared by all
' handlers, and dtb must be loaded before a group is chosen.
Imports System.Data.SqlClient
Public NotInheritable Class ProductNormForm2
    Dim sqlConn As New SqlConnection
    Dim dtb As DataTable
    Dim dt3 As DataTable
    Dim com As SqlDataAdapter
    Dim code_xno, code_1nguyenlieu, code_1sp As String
    Dim dinhmuc_1_sp As Double

    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>The product groups (dmnhomvt) to choose from.</summary>
    Private Sub ProductNormForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        dtb = AccQuery("SELECT Ma_nhom, Ten_nhom FROM dmnhomvt ORDER BY Ma_nhom", {})
        ProductCodeLookup.Properties.DataSource = dtb
        ProductCodeLookup.Properties.ValueMember = "Ma_nhom" : ProductCodeLookup.Properties.DisplayMember = "Ma_nhom"
    End Sub

    ''' <summary>The group chosen: its name, its products (dmvt.Ma_nhom), and the norms of its first product to start from.</summary>
    Private Sub ProductCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductCodeLookup.EditValueChanged
        code_xno = AccValue(ProductCodeLookup)
        Dim g = dtb.Select("Ma_nhom = '" & code_xno.Replace("'", "''") & "'")
        ProductNameBox.Text = If(g.Length = 0, "", g(0)("Ten_nhom").ToString())
        Dim products = AccQuery("SELECT Ma_vt FROM dmvt WHERE Ma_nhom = @p0 ORDER BY Ma_vt", {code_xno})
        ' An empty group leaves code_1sp as an empty string, and that is still passed to
        ' NormTable.
        code_1sp = If(products.Rows.Count = 0, "", CStr(products.Rows(0)(0)))
        StageLabel.Text = products.Rows.Count & " sản phẩm"
        ' dt3 is the only norm table kept, so the first product's norms serve as the template
        ' later saved for the whole group.
        dt3 = NormTable(code_1sp)
        NormGrid.DataSource = dt3
    End Sub

    ''' <summary>Enter on a material takes its norm to the box.</summary>
    Private Sub NormGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NormGridView.KeyDown
        If e.KeyCode <> Keys.Enter OrElse NormGridView.FocusedRowHandle < 0 Then Return
        code_1nguyenlieu = CStr(NormGridView.GetFocusedRowCellValue("ma_nl"))
        ProductUnitLabel.Text = CStr(NormGridView.GetFocusedRowCellValue("dvt"))
        NormQuantityBox.Text = CStr(NormGridView.GetFocusedRowCellValue("dinhmuc_1_sp"))
        NormQuantityBox.Focus()
    End Sub

    ''' <summary>Enter writes the norm on the material in focus and goes to the next one.</summary>
    Private Sub NormQuantityBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles NormQuantityBox.KeyDown
        If e.KeyCode <> Keys.Enter OrElse NormGridView.FocusedRowHandle < 0 Then Return
        ' Text that does not parse, such as an empty box, is stored as a norm of 0 rather than
        ' refused.
        If Not Double.TryParse(NormQuantityBox.Text, dinhmuc_1_sp) Then dinhmuc_1_sp = 0
        NormGridView.SetRowCellValue(NormGridView.FocusedRowHandle, "dinhmuc_1_sp", dinhmuc_1_sp)
        NormGridView.GetFocusedDataRow().EndEdit()
        ' On the last row focus stays put, so a further Enter rewrites that same row.
        If NormGridView.FocusedRowHandle < NormGridView.RowCount - 1 Then NormGridView.FocusedRowHandle += 1
    End Sub

    ''' <summary>The norms become those of every product of the group for the month; a group without products is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' Products are read again at save time, so the norms also go to any product that joined
        ' the group after it was chosen.
        Dim products = AccQuery("SELECT Ma_vt FROM dmvt WHERE Ma_nhom = @p0", {code_xno}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        If dt3 Is Nothing OrElse products.Count = 0 Then MsgBox("Nhóm chưa có sản phẩm.", MsgBoxStyle.Exclamation) : Return
        For Each p In products
            SaveNorms(p, dt3)
        Next
        StageLabel.Text = "Đã ghi cho " & products.Count & " sản phẩm"
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NextButton.Click
        ' If the current group is not found, IndexOf gives -1 and the first group is chosen; on
        ' the last group nothing changes.
        Dim i = dtb.Rows.IndexOf(dtb.Select("Ma_nhom = '" & code_xno.Replace("'", "''") & "'").FirstOrDefault())
        If i + 1 < dtb.Rows.Count Then ProductCodeLookup.EditValue = dtb.Rows(i + 1)("Ma_nhom")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
