' Edits the norms of all materials for one product in the working month at once. Loading fills the
' product lookup. Choosing a product fills its name and unit and loads NormTable's rows, one per
' material, into the grid, which shares the table held in DTngl. Enter on a row brings its norm
' into the box, and Enter in the box writes it back into that row and steps down. Save hands DTngl
' to SaveNorms, which replaces the product's stored norms for the month.
Imports System.Data.SqlClient

Public NotInheritable Class ProductNormForm
    Dim Cnnkt As New SqlConnection
    Dim DTkt As DataTable
    Dim DTngl As DataTable
    Dim Adpkt As SqlDataAdapter
    Dim Ma_tp As String
    Dim Ma_nl As String
    ''' <summary>
    ''' This is parsed from the box on each change, and it is 0 when the text is not a number.
    ''' </summary>
    Dim dinhmuc_1_sp As Double

    Public Sub New()
        InitializeComponent()
        AddHandler NormPerUnitEdit.KeyDown, AddressOf NormPerUnitEdit_KeyDown
        AddHandler NormPerUnitEdit.Enter, AddressOf NormPerUnitEdit_Enter
        AddHandler NormPerUnitEdit.EditValueChanged, AddressOf NormPerUnitEdit_EditValueChanged
        AddHandler ProductCodeLookup.KeyDown, AddressOf ProductCodeLookup_KeyDown
        AddHandler ProductCodeLookup.EditValueChanged, AddressOf ProductCodeLookup_EditValueChanged
        AddHandler ProductCodeLookup.Enter, AddressOf ProductCodeLookup_Enter
        AddHandler ProductCodeLookup.TextChanged, AddressOf ProductCodeLookup_TextChanged
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProductNameEdit.TextChanged, AddressOf ProductNameEdit_TextChanged
        AddHandler ProductNameEdit.Enter, AddressOf ProductNameEdit_Enter
        AddHandler NormGridView.KeyDown, AddressOf NormGridView_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
    End Sub

    ''' <summary>The products (items) to choose from; norms are those of the working month.</summary>
    Private Sub ProductNormForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        DTkt = AccQuery("SELECT Ma_vt, Ten_vt, Dvt FROM dmvt ORDER BY Ma_vt", {})
        ProductCodeLookup.Properties.DataSource = DTkt
        ' The code is both the value and the display, so the box shows the code while
        ' ProductNameEdit shows the name.
        ProductCodeLookup.Properties.ValueMember = "Ma_vt" : ProductCodeLookup.Properties.DisplayMember = "Ma_vt"
    End Sub

    ''' <summary>The product chosen: its name and unit, and the materials with its norms (ktmuahangck) of the month.</summary>
    Private Sub ProductCodeLookup_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Ma_tp = AccValue(ProductCodeLookup)
        ' Quotes are doubled for the filter, so the code A'1 becomes 'A''1'. No match leaves the
        ' name and unit blank.
        Dim p = DTkt.Select("Ma_vt = '" & Ma_tp.Replace("'", "''") & "'")
        ProductNameEdit.Text = If(p.Length = 0, "", p(0)("Ten_vt").ToString())
        ProductUnitLabel.Text = If(p.Length = 0, "", p(0)("Dvt").ToString())
        ' A new table replaces DTngl, so norms edited for the previous product and not saved are
        ' dropped.
        DTngl = NormTable(Ma_tp)
        NormGrid.DataSource = DTngl
    End Sub

    Private Sub ProductCodeLookup_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Clearing the code empties the name and the grid.
        If ProductCodeLookup.Text = "" Then ProductNameEdit.Text = "" : NormGrid.DataSource = Nothing
    End Sub

    Private Sub ProductCodeLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProductCodeLookup_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ProductCodeLookup.SelectAll()
    End Sub

    Private Sub ProductNameEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ProductNameEdit.SelectAll()
    End Sub

    Private Sub ProductNameEdit_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The title follows the product name, in upper case.
        TitleLabel.Text = "ĐỊNH MỨC SẢN PHẨM " & ProductNameEdit.Text.ToUpper()
    End Sub

    ''' <summary>Enter on a material takes its norm to the box to change it.</summary>
    Private Sub NormGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' A negative handle means no data row has focus, so Enter then does nothing.
        If e.KeyCode <> Keys.Enter OrElse NormGridView.FocusedRowHandle < 0 Then Return
        Ma_nl = CStr(NormGridView.GetFocusedRowCellValue("ma_nl"))
        NormPerUnitEdit.Text = CStr(NormGridView.GetFocusedRowCellValue("dinhmuc_1_sp"))
        NormPerUnitEdit.Focus()
    End Sub

    Private Sub NormPerUnitEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        NormPerUnitEdit.SelectAll()
    End Sub

    Private Sub NormPerUnitEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Text that does not parse leaves 0, and SaveNorms drops rows at 0.
        If Not Double.TryParse(NormPerUnitEdit.Text, dinhmuc_1_sp) Then dinhmuc_1_sp = 0
    End Sub

    ''' <summary>Enter writes the norm on the material in focus and goes to the next material.</summary>
    Private Sub NormPerUnitEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter OrElse NormGridView.FocusedRowHandle < 0 Then Return
        NormGridView.SetRowCellValue(NormGridView.FocusedRowHandle, "dinhmuc_1_sp", dinhmuc_1_sp)
        ' EndEdit commits the value into the DataRow, the same row in DTngl that Save writes.
        NormGridView.GetFocusedDataRow().EndEdit()
        ' The focus steps down unless it is on the last row. With 5 rows, handle 4 stays at 4.
        If NormGridView.FocusedRowHandle < NormGridView.RowCount - 1 Then NormGridView.FocusedRowHandle += 1
        ' Setting Text raises EditValueChanged, so dinhmuc_1_sp takes the next row's norm, and
        ' pressing Enter again without typing keeps that norm unchanged.
        NormPerUnitEdit.Text = CStr(NormGridView.GetFocusedRowCellValue("dinhmuc_1_sp"))
    End Sub

    ''' <summary>The product's norms of the month replace those kept; no product chosen is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' An unset Ma_tp is Nothing, which VB compares as equal to "", so it is refused too.
        If Ma_tp = "" OrElse DTngl Is Nothing Then MsgBox("Chưa chọn sản phẩm.", MsgBoxStyle.Exclamation) : Return
        SaveNorms(Ma_tp, DTngl)
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' With no match, FirstOrDefault gives Nothing, IndexOf returns -1 and the next index is 0,
        ' the first product.
        Dim i = DTkt.Rows.IndexOf(DTkt.Select("Ma_vt = '" & Ma_tp.Replace("'", "''") & "'").FirstOrDefault())
        ' On the last product nothing happens. Otherwise, setting EditValue loads the next product
        ' through ProductCodeLookup_EditValueChanged.
        If i + 1 < DTkt.Rows.Count Then ProductCodeLookup.EditValue = DTkt.Rows(i + 1)("Ma_vt")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class

''' <summary>The material norms of products (ktmuahangck), per working month (giaidoan yyyyMM).</summary>
Friend Module ProductNorms
    ''' <summary>The materials with the product's norms of the working month (0 where it has none).</summary>
    Friend Function NormTable(ByVal product As String) As DataTable
        ' Starting from the materials lists every material. ISNULL gives 0 where the product has
        ' no norm, and adding 0.0 keeps the column from being an integer.
        Return AccQuery("SELECT n.Ma_vt AS ma_nl, n.ten_nguyenlieu, n.dvt, 0.0 + ISNULL(k.dinhmuc_1_sp, 0) AS dinhmuc_1_sp FROM timnguyenlieu n LEFT JOIN ktmuahangck k ON k.ma_nl = n.Ma_vt AND k.ma_tp = @p0 AND k.giaidoan = @p1 ORDER BY n.Ma_vt", {product, Format(G.Von_bang_ngay, "yyyyMM")})
    End Function

    ''' <summary>The norms (ma_nl, dinhmuc_1_sp; those above 0) of the working month for the product, in place of those kept.</summary>
    Friend Sub SaveNorms(ByVal product As String, ByVal norms As DataTable)
        Dim giaidoan = Format(G.Von_bang_ngay, "yyyyMM")
        ' All of the product's rows for the month are deleted first, so a norm set to 0 in the
        ' grid disappears instead of being kept.
        AccExec("DELETE FROM ktmuahangck WHERE ma_tp = @p0 AND giaidoan = @p1", product, giaidoan)
        ' Only positive norms are inserted: of 10 materials with 3 above 0, the month keeps 3
        ' rows.
        For Each r In norms.Select("dinhmuc_1_sp > 0")
            AccExec("INSERT INTO ktmuahangck (giaidoan, ngay, ma_tp, ma_nl, dinhmuc_1_sp) VALUES (@p0, @p1, @p2, @p3, @p4)", giaidoan, Format(G.Von_bang_ngay, "yyyyMMdd"), product, r("ma_nl"), r("dinhmuc_1_sp"))
        Next
    End Sub
End Module
