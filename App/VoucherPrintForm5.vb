Imports System.Data.SqlClient
Public NotInheritable Class VoucherPrintForm5
    Dim cnctbl As SqlConnection
    Dim cmdctbl As SqlCommand
    Dim sSql As String
    Dim Ngon_ngu As String
    Dim Database_ct As String
    Dim Database_nh As String
    Dim Ngay_Dau_Ky As String
    Dim ma_dvcs As String
    Dim sTemp1 As String
    Dim sTemp2 As String
    Dim sTemp3 As String
    Dim sTemp4 As String
    Dim sTemp5 As String
    Dim sTemp6 As String
    Dim len_dvcs As Long

    Dim tl_thue_gtgt As Double
    Dim tl_cn_xien_pb As Double
    Dim tl_cn_xien_pb_th As Double
    Dim tl_if_tnkd_xien As Double
    Dim tl_if_tnkd_rot As Double
    Dim tl_if_tncn_xien As Double
    Dim tl_if_tncn_rot As Double
    Dim chiet_khau As Double
    Dim ti_gia_tien As Double
    Dim ti_gia_ngoai_te As Double
    Dim tl_bt_con_bt_gop As Double
    Dim dTemp As Double

    Dim tu_ngay As Date
    Dim den_ngay As Date
    Dim Ngay_bo As Date
    Dim Nam As String
    Dim Thang As String
    Dim sTemp7 As String
    Dim i_Tg As Microsoft.Office.Interop.Excel.Application

    Dim TK As String
    Dim doituongtaphop As String
    Dim i As Integer

    ''' <summary>
    ''' InitializeComponent has to run first. It creates the controls, and AddHandler on a control
    ''' that is still Nothing throws a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Events are wired here rather than with Handles clauses. Each AddHandler adds its own
        ' subscription, so also putting a Handles clause on one of these methods would make it run
        ' twice per event.
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm5_FormClosed
        AddHandler Me.Load, AddressOf VoucherPrintForm5_Load
        AddHandler PrintDateEdit.KeyUp, AddressOf PrintDateEdit_KeyUp
        AddHandler ToDateEdit.KeyUp, AddressOf ToDateEdit_KeyUp
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyUp, AddressOf MonthComboBox_KeyUp
        AddHandler FromDateEdit.KeyUp, AddressOf FromDateEdit_KeyUp
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler txt_Matk.KeyUp, AddressOf txt_Matk_KeyUp
        AddHandler PartnerCodeEdit.KeyUp, AddressOf PartnerCodeEdit_KeyUp
        AddHandler VoucherTypeEdit.KeyUp, AddressOf VoucherTypeEdit_KeyUp
    End Sub

    ''' <summary>
    ''' Load fills the three lookup edits, sets index 0 on the three choice controls and passes the
    ''' four period controls to AccInitPeriod; PrintButton_Click later reads all of these, so a form
    ''' that skipped Load would print with no template, mode or currency chosen.
    ''' </summary>
    Private Sub VoucherPrintForm5_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(txt_Matk, SqlAccounts)
        AccFill(PartnerCodeEdit, SqlCostObjects)
        AccFill(VoucherTypeEdit, "SELECT DISTINCT ma_ct FROM Ct ORDER BY ma_ct")
        ' Index 0 means the detailed cost ledger, a single costing object and, because nt is True
        ' only at index 1, the non-foreign currency choice.
        TemplateOptions.SelectedIndex = 0 : SingleOrMultiOptions.SelectedIndex = 0 : CurrencyTypeCombo.SelectedIndex = 0
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub VoucherPrintForm5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The Nothing check lets the form close without error when no connection was ever assigned
        ' to the field.
        If cnctbl IsNot Nothing Then cnctbl.Dispose()
    End Sub

    Private Sub PrintDateEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToDateEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Each change of month passes both date edits to AccSetMonth, so the period follows the month
    ''' picked.
    ''' </summary>
    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub MonthComboBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Focus moves straight on to the print button, so tabbing never stops on the progress bar.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub txt_Matk_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PartnerCodeEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherTypeEdit_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>
    ''' Print by the template chosen: the cost ledger of the account (with its sub-accounts) for one costing object (or all),
    ''' or one line per costing object; of the voucher type when one is chosen. Refused without an account, or without the object when one is asked.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' tu_ngay, den_ngay and Ngay_bo are handed to BookPeriod together with the three date
        ' edits, and then go on to AccPeriod, AccLedger or AccBalances; a False result ends the
        ' click before any account or object is read.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, tu_ngay, den_ngay, Ngay_bo) Then Return
        TK = AccValue(txt_Matk) : doituongtaphop = AccValue(PartnerCodeEdit)
        If Not BookAccount(TK) Then Return
        ' w collects the SQL filter and a its parameters: each AccArg call receives the list and
        ' the value, and only its return text goes into the SQL. For example, TK "627" gives the
        ' pattern "627%", which matches 627, 6271 and 62711, so sub-accounts are included.
        Dim one = SingleOrMultiOptions.SelectedIndex = 0, a As New List(Of Object), w = " AND s.Tk LIKE " & AccArg(a, TK & "%")
        ' Only single mode needs an object; in multi mode PartnerCodeEdit is left out of both the
        ' filter and the subtitle.
        If one AndAlso doituongtaphop = "" Then VBMsg.Msg.Msg("Chưa chọn đối tượng tập hợp chi phí", "FF") : Return
        ' The object is matched on the voucher header in Ct by its Id, not on the detail row s.
        If one Then w &= " AND s.Id IN (SELECT Id FROM Ct WHERE ma_dtgt = " & AccArg(a, doituongtaphop) & ")"
        ' An empty voucher type adds no condition, so all types are printed.
        If AccValue(VoucherTypeEdit) <> "" Then w &= " AND s.ma_ct = " & AccArg(a, AccValue(VoucherTypeEdit))
        Dim nt = CurrencyTypeCombo.SelectedIndex = 1, title = If(TemplateOptions.SelectedIndex = 1, "TỔNG HỢP CHI PHÍ THEO ĐỐI TƯỢNG", "SỔ CHI TIẾT CHI PHÍ")
        Dim subtitle = AccPeriod(tu_ngay, den_ngay, Ngay_bo, " - TK " & TK & If(one, " - " & doituongtaphop, ""))
        ' The LEFT JOIN keeps vouchers whose ma_dtgt has no row in Dm_dtgt, and g.Ten_dtgt is then
        ' Null for them.
        Const join = " JOIN Ct c ON c.Id = s.Id LEFT JOIN Dm_dtgt g ON g.Ma_dtgt = c.ma_dtgt"
        ' Template index 1 groups balances by c.ma_dtgt with its name; any other index prints the
        ' ledger with the same w, a and nt.
        If TemplateOptions.SelectedIndex = 1 Then
            BookShow(title, subtitle, AccBalances(tu_ngay, den_ngay, "c.ma_dtgt", "g.Ten_dtgt", join, w, a, nt), BalanceColumns, False)
        Else
            BookShow(title, subtitle, AccLedger(tu_ngay, den_ngay, w, a, nt, True), CostColumns, False)
        End If
        ' The bar is filled only after BookShow returns, and an early Return above leaves it as it
        ' was.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class
