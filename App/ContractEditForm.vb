' Lets the user pick a contract from Vc_hop_dong, shows its columns in edit boxes and writes the
' edited boxes back. Boxes() is the one map between boxes and columns, used both to fill the boxes
' and to build the UPDATE, so loading and saving always cover the same columns. The connection is
' opened on Load and disposed on FormClosed. Choosing a contract fills the boxes, and saving
' writes them, with the 621–627 totals recomputed after each.
#Region "NameSpace"


Imports System.Xml.XPath
Imports System.Security
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient

#End Region

Public NotInheritable Class ContractEditForm

    '#Region "Khai bao bien"

    Dim cnadm As SqlConnection
    ''' <summary>
    ''' pStr_So_HD holds the contract number last read from ContractCodeEdit, refreshed on every
    ''' selection and every save.
    ''' </summary>
    Dim pStrSQL, pStr_Ma_DM_CT, pStr_Ma_Ct, pStr_So_HD, pStr_Ngay_HD, FuncUpdate As String
    Dim cmd As SqlCommand
    '#End Region

    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf ContractEditForm_FormClosed
        AddHandler Me.KeyDown, AddressOf ContractEditForm_KeyDown
        AddHandler Me.Load, AddressOf ContractEditForm_Load
        AddHandler ContractCodeEdit.EditValueChanged, AddressOf ContractCodeEdit_EditValueChanged
        AddHandler UpdateButton.Click, AddressOf UpdateButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    ''' <summary>Each box and the column of the contract (Vc_hop_dong) that it shows: "" text, "d" date (dd/MM/yyyy), "n" number.</summary>
    Private Function Boxes() As Object()()
        ' Each entry is {box, column, kind}. UpdateButton_Click numbers parameters by position
        ' here, so entry i becomes @p(i+1). The 25 entries give @p1 to @p25, and order can change
        ' freely as long as every box stays paired with its column.
        Return {New Object() {ContractNameEdit, "Ten_hop_dong", ""}, New Object() {ContentEdit, "Noi_dung", ""}, New Object() {ContractNumberEdit, "So_hd", ""},
            New Object() {InvoiceListEdit, "Ds_hoa_don", ""}, New Object() {CostAccountEdit, "Tk_chi_phi", ""}, New Object() {CurrentAccountEdit, "Tk_do_dang", ""},
            New Object() {VatRegistrationEdit, "Dk_vat", ""}, New Object() {RevenueRegistrationEdit, "Dk_doanh_thu", ""}, New Object() {ContractDateEdit, "Ngay_hop_dong", "d"},
            New Object() {CompletionEdit, "Ngay_hoan_thanh", "d"}, New Object() {PaymentDateEdit, "Ngay_tt", "d"}, New Object() {ClosingDateEdit, "Ngay_ket_chuyen_632", "d"},
            New Object() {ContractValueVndEdit, "Gia_tri", "n"}, New Object() {ContractValueUsdEdit, "Gia_tri_usd", "n"}, New Object() {LiquidationValueVndEdit, "Gia_tri_tl", "n"},
            New Object() {LiquidationValueUsdEdit, "Gia_tri_tl_usd", "n"}, New Object() {WorkingDaysEdit, "So_ngay", "n"}, New Object() {Dddk621Edit, "Dddk_621", "n"},
            New Object() {Dddk622Edit, "Dddk_622", "n"}, New Object() {Dddk623Edit, "Dddk_623", "n"}, New Object() {Dddk627Edit, "Dddk_627", "n"},
            New Object() {Limit621Edit, "Han_muc_621", "n"}, New Object() {Limit622Edit, "Han_muc_622", "n"}, New Object() {Limit623Edit, "Han_muc_623", "n"}, New Object() {Limit627Edit, "Han_muc_627", "n"}}
    End Function

    ''' <summary>The contracts to choose from; the one that the caller hands in Tag is shown.</summary>
    Private Sub ContractEditForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(cnadm)
        AccFill(ContractCodeEdit, "SELECT So_hop_dong, Ten_hop_dong FROM Vc_hop_dong ORDER BY So_hop_dong")
        ' Setting EditValue fires ContractCodeEdit_EditValueChanged, so a contract passed in Tag
        ' opens already filled.
        If Tag IsNot Nothing Then ContractCodeEdit.EditValue = Tag
    End Sub

    Private Sub ContractEditForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnadm IsNot Nothing Then cnadm.Dispose()
    End Sub

    Private Sub ContractEditForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close() Else If TypeOf ActiveControl Is TextBox Then AccEnterTab(e)
    End Sub

    ''' <summary>The contract chosen, in the boxes; the work in progress and the limits summed.</summary>
    Private Sub ContractCodeEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        pStr_So_HD = AccValue(ContractCodeEdit)
        Dim t = AccQuery("SELECT * FROM Vc_hop_dong WHERE So_hop_dong = @p0", {pStr_So_HD})
        For Each b In Boxes()
            ' With no matching row, every box gets DBNull and so is cleared, rather than keeping
            ' the previous contract's values.
            Dim v = If(t.Rows.Count = 0, DBNull.Value, t.Rows(0)(b(1)))
            b(0).Text = If(IsDBNull(v), "", If(b(2) = "d", AccDateText(CDate(v)), Convert.ToString(v)))
        Next
        ' Totals runs after the loop, because it reads the Dddk and Han_muc boxes just filled.
        Totals()
    End Sub

    Private Sub Totals()
        ' Sums the four account boxes (621, 622, 623, 627) through VcNum. For example, 100, 200,
        ' an empty box read by VcNum and 50 give 350 when the empty box reads as 0.
        DddkEdit.Text = CStr(VcNum(Dddk621Edit) + VcNum(Dddk622Edit) + VcNum(Dddk623Edit) + VcNum(Dddk627Edit))
        LimitTotalEdit.Text = CStr(VcNum(Limit621Edit) + VcNum(Limit622Edit) + VcNum(Limit623Edit) + VcNum(Limit627Edit))
    End Sub

    ''' <summary>Writes the boxes to the contract chosen; no contract, or a date that is not dd/MM/yyyy, is refused.</summary>
    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        pStr_So_HD = AccValue(ContractCodeEdit)
        ' Checks that the contract exists before any box is read, so a typed code that matches
        ' nothing writes nothing.
        If Not CatHas("Vc_hop_dong", "So_hop_dong = @p0", pStr_So_HD) Then CatRefuse("Chưa chọn hợp đồng.") : ContractCodeEdit.Focus() : Return
        Dim bs = Boxes()
        ' A blank date is allowed through. Only a non-blank date that CatDate turns into DBNull
        ' stops the save and gets focus.
        Dim bad = bs.FirstOrDefault(Function(b) b(2) = "d" AndAlso b(0).Text.Trim() <> "" AndAlso IsDBNull(CatDate(b(0))))
        If bad IsNot Nothing Then CatRefuse("Ngày không đúng dạng dd/MM/yyyy.") : bad(0).Focus() : Return
        pStrSQL = "UPDATE Vc_hop_dong SET " & String.Join(", ", bs.Select(Function(b, i) b(1) & " = @p" & (i + 1))) & " WHERE So_hop_dong = @p0"
        ' @p0 is the contract number, followed by one value per box in Boxes() order. Dates go
        ' through CatDate, numbers through VcNum, wrapped by CObj so the If branches share one
        ' type, and text is trimmed.
        AccExec(pStrSQL, New Object() {pStr_So_HD}.Concat(bs.Select(Function(b) If(b(2) = "d", CatDate(b(0)), If(b(2) = "n", CObj(VcNum(b(0))), b(0).Text.Trim())))).ToArray())
        Totals()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
