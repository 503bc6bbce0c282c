Imports System.Data.SqlClient
Imports ADODB
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.Design
Imports DevExpress.XtraReports.Parameters
Partial Public NotInheritable Class ReportPrintForm5
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnHeaderLine As SqlConnection
    Dim cmOpendataIn As sqlCommand
    Dim sql As String
    Dim Gc_masolieu_nguon As String
    Dim gc_SQL As String
    Dim gc_SQL_Ton As String
    Dim gc_masolieu_dich As String
    Dim Gc_MaSoLieu_May_Tra_Gop As String
    Dim dau_ky As Date
    Dim gc_tu_ngay As Date
    Dim gc_den_ngay As Date

    Dim Gc_noidung As String
    Dim gc_diachi As String
    Dim Gc_sosuccmnd As String
    Dim gc_masothue As String
    Dim gc_sotaikhoan As String
    Dim gc_tengiamdoc As String
    Dim gc_thangkhoa As Integer
    Dim gc_thangkt As Integer
    Dim gc_Namkt As Integer

#Region "Sub_New"
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls, because
        ' AddHandler on a control field that is still Nothing would throw. They are wired with
        ' AddHandler rather than Handles, so adding a Handles clause to any of these methods would
        ' make it run twice per event.
        AddHandler Me.FormClosed, AddressOf ReportPrintForm5_FormClosed
        AddHandler Me.Load, AddressOf ReportPrintForm5_Load
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler UnitLookUp.KeyDown, AddressOf UnitLookUp_KeyDown
        AddHandler MultiPrintRadioGroup.SelectedIndexChanged, AddressOf MultiPrintRadioGroup_SelectedIndexChanged
    End Sub
#End Region

    ''' <summary>
    ''' Setting MultiPrintRadioGroup.SelectedIndex here fires its SelectedIndexChanged handler,
    ''' already wired in New, so the form opens with UnitLookUp enabled and DebitOnlyCheck disabled;
    ''' AccInitPeriod runs last, after the lookups and default choices are set.
    ''' </summary>
    Private Sub ReportPrintForm5_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountLookUp, SqlAccounts) : AccFill(UnitLookUp, SqlMaterials)
        CurrencyTypeGroup.SelectedIndex = 0 : LanguageGroup.SelectedIndex = 0 : PrintFormRadioGroup.SelectedIndex = 0 : MultiPrintRadioGroup.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub ReportPrintForm5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnHeaderLine IsNot Nothing Then cnHeaderLine.Dispose()
    End Sub

    ''' <summary>
    ''' Choosing a month hands FromDateEdit and ToDateEdit to AccSetMonth, so the period dates
    ''' follow the selected month.
    ''' </summary>
    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>
    ''' All the input editors' KeyDown handlers pass the key to AccEnterTab in the same way.
    ''' </summary>
    Private Sub PrintDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub AccountLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub UnitLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Focus that lands on the progress bar moves on to PrintButton, so the bar never keeps
    ''' keyboard focus.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>All the account's items: no single item to choose.</summary>
    Private Sub MultiPrintRadioGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 0 prints one chosen item and index 1 prints every item on the account; any other
        ' index disables both controls.
        UnitLookUp.Enabled = MultiPrintRadioGroup.SelectedIndex = 0
        DebitOnlyCheck.Enabled = MultiPrintRadioGroup.SelectedIndex = 1
    End Sub

    ''' <summary>Print: each item's ledger on the account (opening, receipts and issues, running stock), one after another.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False nothing is printed; the query and ledger below read
        ' gc_tu_ngay and gc_den_ngay after this call.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, gc_tu_ngay, gc_den_ngay, Nothing) Then Return
        Gc_noidung = AccValue(AccountLookUp)
        Dim items As New List(Of String)
        ' In single mode an empty UnitLookUp leaves the list empty, which ends at the message
        ' below.
        If MultiPrintRadioGroup.SelectedIndex = 0 Then
            If AccValue(UnitLookUp) <> "" Then items.Add(AccValue(UnitLookUp))
        Else
            Dim a As New List(Of Object)
            ' AccArg collects each value into a and puts its placeholder in the SQL text;
            ' StockCondition adds the account filter, so every item with a row up to the end date
            ' is listed.
            gc_SQL = "SELECT DISTINCT s.ma_vt FROM v_so_cai s WHERE s.ngay_ct <= " & AccArg(a, gc_den_ngay) & StockCondition(a, Gc_noidung, "")
            ' With the check on, only items that also have a row on or after the start date are
            ' kept.
            If DebitOnlyCheck.Checked Then gc_SQL &= " AND s.ngay_ct >= " & AccArg(a, gc_tu_ngay)
            items = AccQuery(gc_SQL & " ORDER BY s.ma_vt", a).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        End If
        ' This is reached in either mode when no item code was found.
        If items.Count = 0 Then MsgBox("Chưa chọn vật tư.", MsgBoxStyle.Exclamation) : Return
        Dim t As DataTable = Nothing
        For Each vt In items
            ' Each item gets a fresh argument list because StockCondition appends to it; the last
            ' flag is True only for currency index 1.
            Dim a As New List(Of Object), one = StockLedger(gc_tu_ngay, gc_den_ngay, StockCondition(a, Gc_noidung, "", vt), a, CurrencyTypeGroup.SelectedIndex = 1)
            ' The item code is written into the first row of each item's table, which assumes
            ' StockLedger returns at least one row.
            one.Rows(0)("ma_vt") = vt
            ' The first item's table becomes the result, and each later table is merged into it in
            ' item order.
            If t Is Nothing Then t = one Else t.Merge(one)
        Next
        ' Keeps the first nine ledger column specs and adds two in the same pipe-separated form,
        ' for example Sl_ton with width 55.
        Dim cols = StockLedgerColumns.Take(9).Concat({"Sl_ton|SL tồn|55", "Du|Tồn (tiền)|80"}).ToArray()
        ' Language index 1 gives the English title, and the " - TK " suffix is added only when an
        ' account was chosen.
        AccReport(If(LanguageGroup.SelectedIndex = 1, "MATERIALS AND GOODS LEDGER", "SỔ CHI TIẾT VẬT TƯ HÀNG HOÁ"), AccPeriod(gc_tu_ngay, gc_den_ngay, AccDate(PrintDateEdit), If(Gc_noidung = "", "", " - TK " & Gc_noidung)), t, AccColumns(cols, PrintFormRadioGroup.SelectedIndex = 0))
    End Sub
End Class
