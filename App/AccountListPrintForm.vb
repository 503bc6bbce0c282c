Imports System.String
Imports System
Imports System.Drawing.Printing
Imports System.Data.SqlTypes
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic

Partial Public NotInheritable Class AccountListPrintForm

#Region " Khai bao bien "
    ''' <summary>
    ''' Fdate, Tdate and Tu_Ngay are used only after BookPeriod in PrintButton_Click, for the
    ''' balance period and the report subtitle.
    ''' </summary>
    Dim xlapp As Microsoft.Office.Interop.Excel.Application
    Dim xlbook As Microsoft.Office.Interop.Excel.Workbook
    Dim exSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim dllSheet As Microsoft.Office.Interop.Excel.Worksheet
    Dim exSheet_Tpn As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' Disposed in AccountListPrintForm_FormClosed when it is not Nothing.
    ''' </summary>
    Dim exCon As SqlClient.SqlConnection
    Dim exCom As SqlClient.SqlCommand
    Dim sm_Makhoa As String
    Dim fileBCs As String
    Dim pv_Kytudau As String
    Dim pv_Kytucuoi As String
    Dim pv_Config As String
    Dim pv_Ngay As String
    Dim pv_Matk As String
    Dim pv_Matk_View As String
    Dim pv_ky_hieu As String
    Dim pv_List_Tk_In As String
    Dim pv_TongNhom As String
    Dim pv_in_theo As String
    Dim pv_Ky_In As String
    Dim Fdate As Date
    Dim Tdate As Date
    Dim Tu_Ngay As Date
    Dim v_Nam As Long
    Dim v_Thang As Long
    Dim v_Quy As Long
    Dim vMaNhomVT As Long

    Dim v_Loai_tien_goc As String
    Dim v_Loai_tien_quy_doi As String
    Dim v_Nam_goc As String
    Dim v_Nam_bo_doi As String

    Dim v_ma_nh_tk As String
    Dim File_In As String
    Dim v_Unc As String
    Dim v_madtpn As String
    Dim v_Thang_Quy As String
    Dim v_Loai_So_table As String
    Dim v_so_lan_in As Int32
    Dim v_ii As Int32
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any AddHandler below, because the controls are Nothing
    ''' until it creates them and attaching to a Nothing control throws a NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here rather than through Handles clauses. Adding a Handles clause
        ' to any of these methods as well would subscribe it twice, so it would run twice per
        ' event.
        AddHandler Me.FormClosed, AddressOf AccountListPrintForm_FormClosed
        AddHandler Me.KeyDown, AddressOf AccountListPrintForm_KeyDown
        ' Load is attached in the constructor so it is in place before the form is first shown.
        AddHandler Me.Load, AddressOf AccountListPrintForm_Load
        AddHandler SymbolPrintCheck.CheckedChanged, AddressOf SymbolPrintCheck_CheckedChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler AccountBalancePrintCheck.CheckedChanged, AddressOf AccountBalancePrintCheck_CheckedChanged
        AddHandler ChoosePrintAccountsButton.Click, AddressOf ChoosePrintAccountsButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
    End Sub

    Private Sub AccountListPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(AccountCodeLookup, SqlAccounts)
        ' The group lookup offers only parent codes that are actually used, each listed once.
        AccFill(GroupCodeLookup, "SELECT DISTINCT Tk_me FROM dmtk WHERE Tk_me <> '' ORDER BY Tk_me")
        PrintStyleRadio.SelectedIndex = 0 : ModelComboBox.SelectedIndex = 0 : CurrencyComboBox.SelectedIndex = 0
        AccountTotalCheck.Checked = True : TransferPrintCheck.Checked = True
        ' The handlers are called directly so that the enabled state of the filter and balance
        ' controls matches the check values set above, even when setting them raised no
        ' CheckedChanged event.
        SymbolPrintCheck_CheckedChanged(sender, e) : AccountBalancePrintCheck_CheckedChanged(sender, e)
        AccInitPeriod(MonthComboBox, FromDateEdit, ToDateEdit, PrintDateEdit)
    End Sub

    Private Sub AccountListPrintForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If exCon IsNot Nothing Then exCon.Dispose()
    End Sub

    Private Sub AccountListPrintForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Close raises FormClosed, which disposes exCon.
        Close()
    End Sub

    Private Sub SymbolPrintCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        For Each c As Control In SymbolFilterGroup.Controls
            ' The check box itself is skipped so that it stays usable and can switch the filter
            ' back on.
            If c IsNot SymbolPrintCheck Then c.Enabled = SymbolPrintCheck.Checked
        Next
    End Sub

    ''' <summary>The period and the balance options count only when balances are printed.</summary>
    Private Sub AccountBalancePrintCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        DateOptionsGroup.Enabled = AccountBalancePrintCheck.Checked
        For Each c In {AccountTotalCheck, GroupTotalCheck, QuantityPrintCheck, TransferPrintCheck}
            c.Enabled = AccountBalancePrintCheck.Checked
        Next
    End Sub

    Private Sub ChoosePrintAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' PrintButton_Click reads the filled text as the account list, and
        ' ListAccountsButton_Click clears it.
        AccChoose(PrintAccountListEdit)
    End Sub

    ''' <summary>
    ''' Wired through a Handles clause, so it must not also be added with AddHandler in the
    ''' constructor.
    ''' </summary>
    Private Sub ListAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListAccountsButton.Click
        PrintAccountListEdit.Text = ""
    End Sub

    ''' <summary>Print: the chart of accounts chosen (account and its sub-accounts, parent, list, code cut), as a list or by level; with the period's balances if asked.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        pv_Matk = AccValue(AccountCodeLookup) : v_ma_nh_tk = AccValue(GroupCodeLookup) : pv_List_Tk_In = PrintAccountListEdit.Text.Trim()
        Dim a As New List(Of Object), w = ""
        ' The trailing % matches the account and every code that starts with it; for example, 131
        ' matches 131 and 1311. Each value goes into list a through AccArg, and a is passed to
        ' AccQuery with the SQL.
        If pv_Matk <> "" Then w &= " AND k.Tk LIKE " & AccArg(a, pv_Matk & "%")
        If v_ma_nh_tk <> "" Then w &= " AND k.Tk_me = " & AccArg(a, v_ma_nh_tk)
        w &= AccCondition("k.Tk", "", pv_List_Tk_In, True, True, a)
        ' The code cut applies only while SymbolPrintCheck is checked, which matches when its
        ' controls are enabled.
        If SymbolPrintCheck.Checked Then w &= AccCutCondition("k.Tk", FromSymbolEdit.Text, ToSymbolEdit.Text, GroupCodeFilterEdit.Text, SymbolEdit.Text, a)
        ' WHERE 1 = 1 lets every added condition begin with AND.
        Dim t = AccQuery("SELECT k.Tk, k.Ten_tk, k.Tk_me FROM dmtk k WHERE 1 = 1" & w & " ORDER BY k.Tk", a)
        ' Columns are made writable with no length limit so that indentation can lengthen Ten_tk.
        For Each c As DataColumn In t.Columns : c.ReadOnly = False : c.MaxLength = -1 : Next
        ' Maps every account to its parent code, with a null parent becoming "". A duplicate Tk in
        ' dmtk makes ToDictionary throw.
        Dim parents = AccQuery("SELECT Tk, Tk_me FROM dmtk", {}).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r(0)), Function(r) r(1).ToString())
        If PrintStyleRadio.SelectedIndex = 1 Then
            For Each r As DataRow In t.Rows
                Dim level = 0, p = r("Tk_me").ToString()
                ' Counts the steps up the parent chain. For 1311 with parent 131, parent 13 and an
                ' empty parent above that, the level is 2, which gives 8 leading spaces. A parent
                ' missing from dmtk stops the walk, and the cap of 9 ends any cycle.
                While p <> "" AndAlso parents.ContainsKey(p) AndAlso level < 9 : level += 1 : p = parents(p) : End While
                r("Ten_tk") = New String(" "c, 4 * level) & r("Ten_tk").ToString()
            Next
        End If
        ' Each entry has the form field|heading|width.
        Dim cols As New List(Of String) From {"Tk|Số hiệu|70", "Ten_tk|Tên tài khoản|260", "Tk_me|TK cấp trên|70"}
        ' When BookPeriod returns False, nothing is printed.
        If Not BookPeriod(FromDateEdit, ToDateEdit, PrintDateEdit, Fdate, Tdate, Tu_Ngay) Then Return
        If AccountBalancePrintCheck.Checked Then
            a = New List(Of Object)
            ' When TransferPrintCheck is unchecked, rows with ma_ct 'KC' are left out. The last
            ' argument is True when the second currency entry is chosen, and rows with a null Ma
            ' are dropped.
            Dim b = AccBalances(Fdate, Tdate, "s.Tk", "s.Tk", "", If(TransferPrintCheck.Checked, "", " AND s.ma_ct <> 'KC'"), a, CurrencyComboBox.SelectedIndex = 1).Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("Ma"))).ToList()
            Dim names = {"Dn_dau", "Dc_dau", "Ps_no", "Ps_co", "Dn_cuoi", "Dc_cuoi", "Sl_no", "Sl_co"}
            For Each nm In names : t.Columns.Add(nm, GetType(Decimal)) : Next
            For Each r As DataRow In t.Rows
                ' With AccountTotalCheck, every balance row whose Ma starts with the account code
                ' is included (for 131, both 1311 and 1312); without it, only the exact code.
                Dim tk = CStr(r("Tk")), mine = b.Where(Function(x) If(AccountTotalCheck.Checked, CStr(x("Ma")).StartsWith(tk), CStr(x("Ma")) = tk)).ToList()
                ' Opening and closing balances are netted as debit minus credit before they are
                ' split.
                Dim du0 = mine.Sum(Function(x) CDec(x("Dn_dau")) - CDec(x("Dc_dau"))), du1 = mine.Sum(Function(x) CDec(x("Dn_cuoi")) - CDec(x("Dc_cuoi")))
                ' The net is split into one side: a du0 of -500 gives Dn_dau 0 and Dc_dau 500.
                ' Movements and quantities are summed as they are.
                r("Dn_dau") = Math.Max(du0, 0) : r("Dc_dau") = Math.Max(-du0, 0) : r("Dn_cuoi") = Math.Max(du1, 0) : r("Dc_cuoi") = Math.Max(-du1, 0)
                For Each nm In {"Ps_no", "Ps_co", "Sl_no", "Sl_co"} : r(nm) = mine.Sum(Function(x) CDec(x(nm))) : Next
            Next
            If GroupTotalCheck.Checked Then
                ' Totals over the top accounts listed (their sub-accounts are already in them).
                Dim tot = t.Rows.Add() : tot("Ten_tk") = "Cộng"
                ' A row is skipped when another listed row's Tk is a strict prefix of its own;
                ' with 131 and 1311 both listed, only 131 is counted. The tot row is excluded on
                ' both sides.
                For Each nm In names : tot(nm) = t.Rows.Cast(Of DataRow)().Where(Function(r) r IsNot tot AndAlso Not t.Rows.Cast(Of DataRow)().Any(Function(q) q IsNot r AndAlso q IsNot tot AndAlso CStr(r("Tk")).StartsWith(CStr(q("Tk"))) AndAlso CStr(r("Tk")) <> CStr(q("Tk")))).Sum(Function(r) CDec(r(nm))) : Next
            End If
            ' The name column is narrowed to make room for the eight amount columns.
            cols(1) = "Ten_tk|Tên tài khoản|160"
            cols.AddRange({"Dn_dau|Dư nợ đầu|75", "Dc_dau|Dư có đầu|75", "Ps_no|PS nợ|75", "Ps_co|PS có|75", "Sl_no|SL nợ|50", "Sl_co|SL có|50", "Dn_cuoi|Dư nợ cuối|75", "Dc_cuoi|Dư có cuối|75"})
        End If
        ' The subtitle shows the period when balances are printed, and otherwise the print date
        ' from Tu_Ngay.
        AccReport("DANH MỤC TÀI KHOẢN", If(AccountBalancePrintCheck.Checked, AccPeriod(Fdate, Tdate, Tu_Ngay), "In ngày " & AccDateText(Tu_Ngay)), t, AccColumns(cols.ToArray(), QuantityPrintCheck.Checked))
    End Sub
End Class
