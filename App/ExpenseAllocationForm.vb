Imports System.Data.SqlClient
Partial Public NotInheritable Class ExpenseAllocationForm
    Dim Ql_A As String
    Dim MaCT As String
    Dim MaNhom As String
    Dim Mant As String
    Dim MaCty As String
    Dim LoaiChiPhi As String
    Dim da As SqlDataAdapter
    Dim dp As SqlDataAdapter
    Dim cnn As SqlConnection
    Dim t_B As DataTable
    Dim t_MT As DataTable
    Dim selectCMD As SqlCommand
    Dim sqlCMD As SqlCommandBuilder
    Dim So_Cong_Trinh As Integer
    ''' <summary>
    ''' These two settings are read once per form instance, before the constructor body runs. Val
    ''' gives 0 when a setting is empty or not numeric.
    ''' </summary>
    Dim Sp_co_gia_Tri As Integer = Val(FGetSetting(SetDB, "CongTrinh"))
    Dim CHOCP_VTC As Integer = Val(FGetSetting(SetDB, "ChamChungTu"))

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        AddHandler SelectAllCostsButton.Click, AddressOf SelectAllCostsButton_Click
        ' Handlers are attached only after InitializeComponent because that call creates the
        ' controls. Attaching them earlier would fail on Nothing.
        AddHandler ListCostsButton.Click, AddressOf ListCostsButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler ExpenseGrid.KeyDown, AddressOf ExpenseGrid_KeyPress
        AddHandler ProjectGrid.KeyDown, AddressOf Frm_KeyDown
        AddHandler WholeYearCheck.CheckedChanged, AddressOf WholeYearCheck_CheckedChanged
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub
    ''' <summary>The month's period and how many months its prepaid balance is spread over.</summary>
    Private Function MonthEnd() As Date
        Return PbMonth(MonthComboBox).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>Lists the prepaid expenses (142, 242) with their balance at the month's end (before the month's own allocation) and the month's share, and the works to charge.</summary>
    Private Sub ListCostsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        t_B = AccQuery("SELECT Tk, SUM(Ps_no - Ps_co) AS Du FROM v_so_cai WHERE (Tk LIKE @p0 OR Tk LIKE @p1) AND ngay_ct <= @p2 AND NOT (ma_ct = @p3 AND ngay_ct >= @p4) GROUP BY Tk HAVING SUM(Ps_no - Ps_co) <> 0 ORDER BY Tk",
                       {"142%", "242%", MonthEnd(), PbCode, PbMonth(MonthComboBox)})
        t_B.Columns.Add("So_thang", GetType(Integer)) : t_B.Columns.Add("Phan_bo", GetType(Decimal)) : t_B.Columns.Add("Chon", GetType(Boolean))
        For Each r As DataRow In t_B.Rows
            r("Chon") = True
        Next
        WholeYearCheck_CheckedChanged(sender, e)
        CatGrid(ExpenseGrid, t_B, "Tk|Tài khoản", "Du|Số dư", "So_thang|Số tháng", "Phan_bo|Phân bổ tháng này", "Chon|Chọn")
        t_MT = AccQuery("SELECT Ma_dtgt, Ten_dtgt FROM Dm_dtgt ORDER BY Ma_dtgt", {})
        t_MT.Columns.Add("Chon", GetType(Boolean))
        For Each r As DataRow In t_MT.Rows
            r("Chon") = True
        Next
        CatGrid(ProjectGrid, t_MT, "Ma_dtgt|Công trình", "Ten_dtgt|Tên công trình", "Chon|Chọn")
        So_Cong_Trinh = t_MT.Rows.Count
    End Sub

    ''' <summary>The month's share: the balance over the months left in the year (or twelve), or all of it.</summary>
    Private Sub WholeYearCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If t_B Is Nothing Then Return
        For Each r As DataRow In t_B.Rows
            r("So_thang") = If(AllocationOptions.SelectedIndex = 1, 1, If(WholeYearCheck.Checked, 12, 13 - MonthEnd().Month))
            r("Phan_bo") = Math.Round(CDec(r("Du")) / CInt(r("So_thang")), 0)
        Next
    End Sub

    ''' <summary>Charges the month's share of each chosen prepaid expense to the works (627 or 642), by their direct material cost or equally, in place of the month's earlier charge.</summary>
    Private Sub SelectAllCostsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If t_B Is Nothing Then ListCostsButton_Click(sender, e)
        WholeYearCheck_CheckedChanged(sender, e)
        Dim d2 = MonthEnd(), d1 = New Date(d2.Year, d2.Month, 1), debit = If(opt_Cach_Gop_Chi_Phi.SelectedIndex = 1, "642", "627")
        Dim works = t_MT.Rows.Cast(Of DataRow)().Where(Function(r) Not ProjectMarkCheck.Checked OrElse CBool(r("Chon"))).Select(Function(r) CStr(r("Ma_dtgt"))).ToList()
        Dim basis = PbBasis(d1, d2)
        If AllocationMarkOptions.SelectedIndex = 1 Then basis = AccQuery("SELECT Ma_dtgt, 1 AS v FROM Dm_dtgt ORDER BY Ma_dtgt", {})
        For Each r In basis.Select().Where(Function(x) Not works.Contains(CStr(x(0))))
            basis.Rows.Remove(r)
        Next
        If PbNoBasis(basis, String.Join(", ", t_B.Select("Chon = true").Select(Function(r) r("Tk")))) Then Return
        ProgressBar.Properties.Maximum = t_B.Rows.Count : ProgressBar.Position = 0
        For Each r As DataRow In t_B.Rows
            If CBool(r("Chon")) Then
                AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co = @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, debit, r("Tk"), d1, d2)
                PbSplit(d2, debit, CStr(r("Tk")), CDec(r("Phan_bo")), basis)
            End If
            ProgressBar.Position += 1
        Next
    End Sub

    ''' <summary>Space ticks or unticks the expense under the cursor.</summary>
    Private Sub ExpenseGrid_KeyPress(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = lstChiPhi_View.GetFocusedDataRow()
        If e.KeyCode = Keys.Space AndAlso r IsNot Nothing Then r("Chon") = Not CBool(r("Chon"))
    End Sub

    ''' <summary>Space ticks or unticks the work under the cursor.</summary>
    Private Sub Frm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = ProjectGridView.GetFocusedDataRow()
        If e.KeyCode = Keys.Space AndAlso r IsNot Nothing Then r("Chon") = Not CBool(r("Chon"))
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        SelectAllCostsButton.Focus()
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
