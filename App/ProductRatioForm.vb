' Keeps one ratio per product and month in Ty_le_ytcp, always stored with an empty Ma_dtpn. The
' yyyyMM text in the month box drives everything: ShowRatios reads it into sMa_ctTP and refills
' the grid, Save writes the chosen product's ratio and refreshes, and Delete in the grid removes a
' row of the month last shown. Enter on a grid row loads it into the boxes for changing, and Next
' clears them. The two rate boxes convert into each other on Enter (ratio × 100 = percentage).
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class ProductRatioForm

#Region " Windows Form Designer generated code "

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler Me.FormClosing, AddressOf ProductRatioForm_FormClosing
        AddHandler Me.Load, AddressOf ProductRatioForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler RatioGrid.KeyDown, AddressOf RatioGrid_KeyDown
        AddHandler ProductLookup.KeyDown, AddressOf ProductLookup_KeyDown
        AddHandler RateEdit.KeyDown, AddressOf RateEdit_KeyDown
        AddHandler RateEdit.Enter, AddressOf RateEdit_Enter
        AddHandler RateShareEdit.KeyDown, AddressOf RateShareEdit_KeyDown
        AddHandler MonthEdit.KeyDown, AddressOf MonthEdit_KeyDown

    End Sub


#End Region
#Region "Khai bao bien khu vuc lam viec"
    Private cnndct As SqlConnection
    Private daKTTP As SqlDataAdapter
    Private dtKTTP As DataTable
    Private lbID As Integer
    Private lbIDCombo As Integer
    ''' <summary>
    ''' The month last shown or saved. Delete uses it, so a month typed without pressing Enter does
    ''' not change which rows Delete affects.
    ''' </summary>
    Private sMa_ctTP As String
    Private sMa_KTTP As String
    Private sTKN As String
    Private sDVT_KTTP As String
    Private nTyLeTP As Double
    Private bTDTP As Boolean
#End Region
    ''' <summary>The products to choose from, the working month, its ratios.</summary>
    Private Sub ProductRatioForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(ProductLookup, SqlMaterials)
        ' Six digits in yyyyMM format, the same format Save accepts.
        MonthEdit.Text = G.Von_bang_ngay.ToString("yyyyMM")
        ShowRatios()
    End Sub

    Private Sub ProductRatioForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If cnndct IsNot Nothing Then cnndct.Dispose()
    End Sub

    ''' <summary>The month's product ratios (Ty_le_ytcp rows without a partner) in the grid.</summary>
    Private Sub ShowRatios()
        sMa_ctTP = MonthEdit.Text.Trim()
        ' Ma_dtpn = "" keeps only rows with no partner. The LEFT JOIN keeps ratios whose product
        ' is missing from dmvt, with a blank name and unit.
        dtKTTP = AccQuery("SELECT t.Ma_vt, v.Ten_vt, v.Dvt, t.Ty_le FROM Ty_le_ytcp t LEFT JOIN dmvt v ON v.Ma_vt = t.Ma_vt WHERE t.Thang = @p0 AND t.Ma_dtpn = @p1 ORDER BY t.Ma_vt", {sMa_ctTP, ""})
        ' Each "field|caption" pair names a column and its heading.
        CatGrid(RatioGrid, dtKTTP, "Ma_vt|Sản phẩm", "Ten_vt|Tên sản phẩm", "Dvt|ĐVT", "Ty_le|Tỷ lệ")
    End Sub

    Private Sub NextButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Clears only the edit boxes; the month and the grid stay as they are.
        ProductLookup.EditValue = Nothing : ProductNameEdit.Text = "" : UnitLabel.Text = "" : RateEdit.Text = "" : RateShareEdit.Text = ""
        ProductLookup.Focus()
    End Sub

    ''' <summary>Writes the product's ratio in the month; a month not yyyyMM, a product not in the catalog or a ratio outside 0 to 1 is refused.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Val reads the leading number, so "0.25" gives 0.25 and text that is not a number gives
        ' 0, which the next check refuses.
        sMa_ctTP = MonthEdit.Text.Trim() : sMa_KTTP = AccValue(ProductLookup) : nTyLeTP = Val(RateEdit.Text)
        ' Like "######" requires exactly six digits; it does not check that the month part lies in
        ' 01–12.
        If Not sMa_ctTP Like "######" OrElse Not CatHas("dmvt", "Ma_vt = @p0", sMa_KTTP) Then CatRefuse("Chưa nhập tháng (yyyyMM) hoặc sản phẩm.") : Return
        ' 0.25 passes; 0 and 1.5 are refused.
        If nTyLeTP <= 0 OrElse nTyLeTP > 1 Then CatRefuse("Tỷ lệ phải lớn hơn 0 và không quá 1 (100%).") : RateEdit.Focus() : Return
        ' Written with an empty partner so that ShowRatios lists it.
        CatWrite("Ty_le_ytcp", 3, {"Thang", "Ma_dtpn", "Ma_vt", "Ty_le"}, {sMa_ctTP, "", sMa_KTTP, nTyLeTP})
        ShowRatios()
        ' Clears the boxes for the next entry once the grid shows the saved ratio.
        NextButton_Click(sender, e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Enter brings a ratio back into the boxes; Delete removes it.</summary>
    Private Sub RatioGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = RatioGridView.GetFocusedDataRow()
        If r Is Nothing Then Return
        If e.KeyCode = Keys.Enter Then
            ' Convert.ToString turns a DBNull name from the LEFT JOIN into "".
            ProductLookup.EditValue = r("Ma_vt") : ProductNameEdit.Text = Convert.ToString(r("Ten_vt")) : RateEdit.Text = CStr(r("Ty_le"))
            RateEdit.Focus()
        ElseIf e.KeyCode = Keys.Delete Then
            ' Deletes at once, with no prompt, in the month held in sMa_ctTP.
            AccExec("DELETE FROM Ty_le_ytcp WHERE Thang = @p0 AND Ma_dtpn = @p1 AND Ma_vt = @p2", sMa_ctTP, "", r("Ma_vt"))
            ShowRatios()
        End If
    End Sub

    Private Sub ProductLookup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' The name and unit are looked up only when Enter is pressed; typing alone leaves them
            ' unchanged.
            ProductNameEdit.Text = VcText("SELECT Ten_vt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductLookup))
            sDVT_KTTP = VcText("SELECT Dvt FROM dmvt WHERE Ma_vt = @p0", AccValue(ProductLookup)) : UnitLabel.Text = sDVT_KTTP
        End If
        AccEnterTab(e)
    End Sub

    ''' <summary>The ratio's percentage follows it.</summary>
    Private Sub RateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' For example, 0.25 becomes 25.
        If e.KeyCode = Keys.Enter Then RateShareEdit.Text = (Val(RateEdit.Text) * 100).ToString()
        AccEnterTab(e)
    End Sub

    Private Sub RateEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        RateEdit.SelectAll()
    End Sub

    ''' <summary>A percentage typed gives the ratio.</summary>
    Private Sub RateShareEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' For example, 25 becomes 0.25.
        If e.KeyCode = Keys.Enter Then RateEdit.Text = (Val(RateShareEdit.Text) / 100).ToString()
        AccEnterTab(e)
    End Sub

    Private Sub MonthEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Reloads the grid for the typed month; the format is checked only on save.
        If e.KeyCode = Keys.Enter Then ShowRatios()
        AccEnterTab(e)
    End Sub
End Class
