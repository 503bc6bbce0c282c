Imports App
Imports System.Data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Namespace Global.Accounting
''' <summary>
''' Event handlers are attached here with AddHandler instead of Handles clauses, so adding a Handles
''' clause to any of these methods would make it run twice per event.
''' </summary>
Public NotInheritable Class MonthlyVoucherPrintForm
    Dim NewConnection As SqlConnection
    Dim cmd As SqlCommand
    Dim Currentday As DateTime
    Dim AppUpdate As String
    Dim AppPath As String
    Dim File1 As String
    Dim File2 As String
    Dim File3 As String
    Dim File4 As String
    Dim File5 As String
    Dim File6 As String
    Dim TempPath As String
    Dim PC_Name_str As String
    Dim Mabp As String
    Dim kiemtra As String
    Dim Ten_bao_cao As String
    Dim Table_name As String
    Dim Table_name_Ct_Nhom As String
    Dim TempString1 As String
    Dim TempString2 As String
    Dim TempString3 As String
    Dim TempString4 As String
    ''' <summary>
    ''' Xls_app is handed to AccExcel when the workbook template is chosen.
    ''' </summary>
    Dim Xls_app As Excel.Application
    Dim ExcelWorkbooks As Excel.Workbook
    Private Yn As String
    ''' <summary>
    ''' Mm holds the text of the chosen month, not its index, and is refreshed on each MonthEdit
    ''' change.
    ''' </summary>
    Private Mm As String
    Private Dd As String
    Private Gio As String
    Private Phut As String
    Private Giay As String

    ''' <summary>
    ''' These lists are not created at declaration, so each stays Nothing until assigned.
    ''' </summary>
    Private TDgBang_List_So As List(Of String)
    Private TenSheet_List As List(Of String)
    Private TDgBangList_MaSo As List(Of Integer)
    Dim GhiChu As Integer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, which creates the controls; before it the
        ' WithEvents fields are Nothing and attaching handlers to them would throw.
        AddHandler Me.FormClosed, AddressOf MonthlyVoucherPrintForm_FormClosed
        AddHandler Me.KeyDown, AddressOf MonthlyVoucherPrintForm_KeyDown
        AddHandler Me.Load, AddressOf MonthlyVoucherPrintForm_Load
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        ' The from and to month handlers each correct the other box. A correction fires the other
        ' handler, which then finds the pair in order and changes nothing, so the two cannot loop.
        AddHandler ToMonthEdit.SelectedIndexChanged, AddressOf ToMonthEdit_SelectedIndexChanged
        AddHandler FromMonthEdit.SelectedIndexChanged, AddressOf FromMonthEdit_SelectedIndexChanged
        AddHandler MonthEdit.SelectedIndexChanged, AddressOf MonthEdit_SelectedIndexChanged
        AddHandler PrintMultipleMonthsCheck.CheckedChanged, AddressOf PrintMultipleMonthsCheck_CheckedChanged
        AddHandler PrintAllProjectGroupsCheck.CheckedChanged, AddressOf PrintAllProjectGroupsCheck_CheckedChanged
        AddHandler PrintAllContractsCheck.CheckedChanged, AddressOf PrintAllContractsCheck_CheckedChanged
    End Sub

    Private Sub MonthlyVoucherPrintForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The project list is every distinct non-empty ma_vv in Ct.
        AccFill(ProjectGroupLookUp, "SELECT DISTINCT ma_vv FROM Ct WHERE ma_vv <> '' ORDER BY ma_vv")
        ' UNION drops contract numbers that appear both in Vc_hop_dong and in Ct, and ORDER BY 1
        ' sorts by the single column.
        AccFill(ContractLookUp, "SELECT So_hop_dong FROM Vc_hop_dong UNION SELECT so_hop_dong FROM Ct WHERE so_hop_dong <> '' ORDER BY 1")
        ' Month indexes are zero-based, so a G.Von_bang_ngay in March selects index 2. The from
        ' month starts at January (index 0), and the to month matches MonthEdit. Because the
        ' handlers are already attached, setting MonthEdit also sets Mm.
        MonthEdit.SelectedIndex = G.Von_bang_ngay.Month - 1 : FromMonthEdit.SelectedIndex = 0 : ToMonthEdit.SelectedIndex = MonthEdit.SelectedIndex
        ' Setting Checked fires a handler only when the value actually changes.
        TemplateOptions.SelectedIndex = 0 : PrintAllProjectGroupsCheck.Checked = True : PrintAllContractsCheck.Checked = True
        ' OkButton_Click parses this box with the exact pattern dd/MM/yyyy, so the text written
        ' here is read back with that pattern.
        VoucherDateEdit.Text = AccDateText(Today)
        ' The three handlers are called directly, so the enabled states are right even if a
        ' checkbox already held its value and raised no event.
        PrintMultipleMonthsCheck_CheckedChanged(sender, e) : PrintAllProjectGroupsCheck_CheckedChanged(sender, e) : PrintAllContractsCheck_CheckedChanged(sender, e)
    End Sub

    Private Sub MonthlyVoucherPrintForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' NewConnection may still be Nothing when the form closes, hence the check before Dispose.
        If NewConnection IsNot Nothing Then NewConnection.Dispose()
    End Sub

    Private Sub MonthlyVoucherPrintForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub VoucherDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The months from and to keep their order: a later from moves to along, an earlier to moves from.</summary>
    Private Sub FromMonthEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' For example, if to is May (4) and from is set to July (6), to moves to July.
        If ToMonthEdit.SelectedIndex < FromMonthEdit.SelectedIndex Then ToMonthEdit.SelectedIndex = FromMonthEdit.SelectedIndex
    End Sub

    Private Sub ToMonthEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If ToMonthEdit.SelectedIndex < FromMonthEdit.SelectedIndex Then FromMonthEdit.SelectedIndex = ToMonthEdit.SelectedIndex
    End Sub

    Private Sub MonthEdit_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Mm = MonthEdit.Text
    End Sub

    Private Sub PrintMultipleMonthsCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Exactly one of the two month pickers is usable: the single month or the from/to range.
        MonthEdit.Enabled = Not PrintMultipleMonthsCheck.Checked
        FromMonthEdit.Enabled = PrintMultipleMonthsCheck.Checked : ToMonthEdit.Enabled = PrintMultipleMonthsCheck.Checked
    End Sub

    Private Sub PrintAllProjectGroupsCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ProjectGroupLookUp.Enabled = Not PrintAllProjectGroupsCheck.Checked
    End Sub

    Private Sub PrintAllContractsCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ContractLookUp.Enabled = Not PrintAllContractsCheck.Checked
    End Sub

    ''' <summary>The vouchers of the month (or the months from..to), of the project and the contract chosen, as a report or into a workbook.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The exact pattern with InvariantCulture needs two-digit day and month and a four-digit
        ' year; on failure the message is shown and nothing is printed.
        If Not Date.TryParseExact(VoucherDateEdit.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Currentday) Then
            VBMsg.Msg.Msg("Ngày phải ghi dạng dd/MM/yyyy", "FF") : Return
        End If
        ' Month numbers are the indexes plus one. With the range unticked, both come from
        ' MonthEdit, so m1 equals m2.
        Dim m1 = If(PrintMultipleMonthsCheck.Checked, FromMonthEdit.SelectedIndex, MonthEdit.SelectedIndex) + 1, m2 = If(PrintMultipleMonthsCheck.Checked, ToMonthEdit.SelectedIndex, MonthEdit.SelectedIndex) + 1
        ' d2 is the last day of m2: the first of m2, plus one month, minus one day. For m2 = 4
        ' that is the 1st of April, then the 1st of May, then the 30th of April. Both ends use the
        ' year of G.Von_bang_ngay, so the range never crosses a year.
        Dim d1 As New Date(G.Von_bang_ngay.Year, m1, 1), d2 = New Date(G.Von_bang_ngay.Year, m2, 1).AddMonths(1).AddDays(-1)
        ' w collects extra conditions, each starting with " AND ", and a collects their values.
        ' The text AccArg returns goes into w, and a travels with w to BookJournal.
        Dim a As New List(Of Object), w = ""
        ' The project filter needs ProjectCheck ticked and "all project groups" unticked, while
        ' the contract filter depends only on its own box.
        If ProjectCheck.Checked AndAlso Not PrintAllProjectGroupsCheck.Checked Then w &= " AND s.ma_vv = " & AccArg(a, AccValue(ProjectGroupLookUp))
        If Not PrintAllContractsCheck.Checked Then w &= " AND s.so_hop_dong = " & AccArg(a, AccValue(ContractLookUp))
        Dim t = BookJournal(d1, d2, w, a, False)
        Ten_bao_cao = "BẢNG KÊ CHỨNG TỪ"
        ' Index 1 sends the table to a workbook named Bang_ke_chung_tu; any other index, including
        ' 0 set on Load, shows a report.
        If TemplateOptions.SelectedIndex = 1 Then
            AccExcel(Xls_app, t, "Bang_ke_chung_tu")
        Else
            ' Two columns are added after the journal columns, each written as
            ' field|caption|number. Currentday, the parsed voucher date, is used only in this
            ' period caption.
            AccReport(Ten_bao_cao, AccPeriod(d1, d2, Currentday), t, BookColumns(JournalColumns, 0).Concat({"ma_vv|Vụ việc|50", "so_hop_dong|Hợp đồng|70"}).ToArray())
        End If
    End Sub

End Class
End Namespace
