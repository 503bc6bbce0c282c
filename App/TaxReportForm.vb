Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
''' <summary>
''' Form that exports the invoices of a chosen period, split by VAT rate, to Excel; its event
''' handlers are attached in the constructor instead of through Handles clauses.
''' </summary>
Public NotInheritable Class TaxReportForm
    Dim cnTmp As SqlConnection
    Dim cmdTmp As SqlCommand
    Dim Tu_ngay, Den_ngay, Den_ng As Date
    Dim gc_Dvij, ms_dvcs, gc_Ky_hieu, gc_so_Seri, ten_dvcs, ten_cong_ty, Diachi As String
    Dim gc_ma_ku, Ma_vt, ngayCT As String
    Dim scs, Sqll, Sqls As String
    Dim madt, mahd, sohd, diengiai As String

    ''' <summary>
    ''' These Excel objects stay alive between clicks, so the same xlApp field is passed to AccExcel
    ''' on every export.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlWb As Excel.Workbook
    Dim xlWs As Excel.Worksheet

    Public Sub New()
        InitializeComponent()
        AddHandler FormClosing, AddressOf TaxReportForm_FormClosing
        AddHandler KeyDown, AddressOf TaxReportForm_KeyDown
        AddHandler Load, AddressOf TaxReportForm_Load
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TaxIncludedCheck.CheckedChanged, AddressOf TaxIncludedCheck_CheckedChanged
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    Private Sub TaxReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccInitPeriod(MonthCombo, FromDateEdit, ToDateEdit, InDateEdit)
        Dim rates As New DataTable
        rates.Columns.Add("Thue_suat", GetType(Decimal))
        ' The rate list holds only 0, 5, 8 and 10, as Decimal; leaving it empty means every rate
        ' is included.
        For Each r In {0D, 5D, 8D, 10D} : rates.Rows.Add(r) : Next
        TaxRateLookUp.Properties.ValueMember = "Thue_suat" : TaxRateLookUp.Properties.DisplayMember = "Thue_suat" : TaxRateLookUp.Properties.DataSource = rates
        OptMauIn.SelectedIndex = 0
    End Sub

    Private Sub TaxReportForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        ' Only the references are dropped here; nothing in this handler quits Excel.
        xlWs = Nothing : xlWb = Nothing : xlApp = Nothing
    End Sub

    Private Sub TaxReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>Another choice of columns: the list is to be made again.</summary>
    Private Sub TaxIncludedCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The bar goes back to zero, and a finished export in CmdIn_Click fills it again.
        Prg.Position = 0
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' The progress bar passes any focus it gets on to the print button.
        CmdIn.Focus()
    End Sub

    ''' <summary>The invoices of the period (sales or purchases; one row per invoice number when asked) at the rate chosen (all when none), with their tax and, when asked, the address, discount and total (goods less discount plus VAT), into Excel.</summary>
    Private Sub CmdIn_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' When BookPeriod returns False, nothing is queried or exported and the bar keeps its
        ' position.
        If Not BookPeriod(FromDateEdit, ToDateEdit, InDateEdit, Tu_ngay, Den_ngay, Den_ng) Then Return
        Dim rate = AccValue(TaxRateLookUp)
        ' Column names pair with the check boxes by position, so both arrays must keep the same
        ' order; for example, with only DiscountIncludedCheck ticked, more is {"chiet_khau"}.
        Dim more = {"dia_chi", "chiet_khau", "thanh_toan"}.Where(Function(c, i) {AddressIncludedCheck, DiscountIncludedCheck, TaxIncludedCheck}(i).Checked).ToArray()
        ' An empty rate becomes Nothing, and "8" becomes 8D; layout index 1 is passed as True.
        Dim t = TaxInvoices(Tu_ngay, Den_ngay, OptMauIn.SelectedIndex = 1, If(rate = "", Nothing, CObj(CDec(rate))), "", False, Opt_GopTheoSohd.Checked, more)
        t.Columns("ten_kh").ReadOnly = False
        AccExcel(xlApp, t, "thue_theo_thue_suat")
        ' The bar is filled only after AccExcel returns without an exception.
        Prg.Position = Prg.Properties.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

End Class
