' Sets project rates and spreads one cost account's monthly balance over the projects. dt_opbc
' holds the projects and their rates for every handler. ListCosts shows the chosen month's
' 621/622/627 totals, and ProcessRate recomputes rates in memory from PbBasis. ProcessAllocation
' picks its basis, writes the rates, deletes that month's earlier allocation entries and then
' calls PbAllocate. The rows it produced are shown afterwards.
Imports System.Data.DataSet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public Class CostAllocationForm3
    Dim Strkythuatsc_line As String
    Dim v_Strma_vt As String
    Dim m_Strthang As String
    Dim m_Strnam As String
    Dim m_Strmact As String

    Dim data_adapter As SqlDataAdapter
    Dim data_adapter1 As SqlDataAdapter


    Dim cnmaster As SqlConnection
    Dim dt_opbc As DataTable
    Dim dt_opbc_tontg As DataTable
    Dim comm As SqlCommand
    Dim commbd As SqlCommandBuilder
    Dim m_tongsc As Double
    Dim m_Thangmua As Integer
    Dim m_Namkh As Integer
    Dim dtlst_PB_CT_View As DataView
    Dim dtcphi_View As DataView
    Dim m_TLCK As Double

    ''' <summary>The projects with their rates (%) to type.</summary>
    Private Sub CostAllocationForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        dt_opbc = AccQuery("SELECT Ma_dtgt, Ten_dtgt, Ty_le FROM Dm_dtgt ORDER BY Ma_dtgt", {})
        CatGrid(ProjectGrid, dt_opbc, "Ma_dtgt|Công trình", "Ten_dtgt|Tên công trình", "Ty_le|Tỷ lệ (%)")
        ' The combo index is the month minus one, so March selects index 2.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    ''' <summary>The month's costs per cost account.</summary>
    Private Sub ListCostsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ListCostsButton.Click
        Dim d1 = PbMonth(MonthComboBox)
        ' Grouping by the full tk_no gives each sub-account under the three prefixes its own row,
        ' all within the selected month.
        dt_opbc_tontg = AccQuery("SELECT tk_no AS Tk, SUM(so_tien) AS So_tien FROM Ct WHERE (tk_no LIKE '621%' OR tk_no LIKE '622%' OR tk_no LIKE '627%') AND ma_ct <> @p0 AND ngay_ct >= @p1 AND ngay_ct <= @p2 GROUP BY tk_no ORDER BY tk_no", {PbCode, d1, d1.AddMonths(1).AddDays(-1)})
        CatGrid(lstChiPhi, dt_opbc_tontg, "Tk|Tài khoản", "So_tien|Số tiền")
    End Sub

    ''' <summary>Each project's share (%) of the month's direct material cost (PbBasis) as its rate, kept by "Lưu".</summary>
    Private Sub ProcessRateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessRateButton.Click
        ' ToDictionary throws if PbBasis returns the same code in its first column twice.
        Dim d1 = PbMonth(MonthComboBox), b = PbBasis(d1, d1.AddMonths(1).AddDays(-1)).Rows.Cast(Of DataRow)().ToDictionary(Function(r) CStr(r(0)), Function(r) CDec(r(1)))
        ' A zero basis total returns with the rates unchanged.
        If b.Values.Sum() = 0 Then Return
        For Each r As DataRow In dt_opbc.Rows
            ' For example, basis A=300 and B=100 give 75 and 25, and projects absent from the
            ' basis get 0.
            r("Ty_le") = If(b.ContainsKey(CStr(r("Ma_dtgt"))), Math.Round(b(CStr(r("Ma_dtgt"))) * 100 / b.Values.Sum(), 2), 0D)
        Next
    End Sub

    ''' <summary>Keeps the rates typed with the projects.</summary>
    Private Sub SaveToAssetsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveToAssetsButton.Click
        For Each r As DataRow In dt_opbc.Rows
            AccExec("UPDATE Dm_dtgt SET Ty_le = @p0 WHERE Ma_dtgt = @p1", r("Ty_le"), r("Ma_dtgt"))
        Next
    End Sub

    ''' <summary>The month's balance of the account chosen over the projects by their rates (kept first) or by 621, in place of its earlier allocation.</summary>
    Private Sub ProcessAllocationButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessAllocationButton.Click
        ' Math.Max turns a missing selection (-1) into the first entry of PbAccounts.
        Dim d1 = PbMonth(MonthComboBox), d2 = d1.AddMonths(1).AddDays(-1), acct = PbAccounts(Math.Max(AllocationOptions.SelectedIndex, 0))
        ' Mode 1 uses PbBasis. Otherwise only rows with a rate above 0 count, copied into a
        ' two-column table ordered by Ma_dtgt, and null rates fail the filter.
        Dim basis = If(CostModeOptions.SelectedIndex = 1, PbBasis(d1, d2), New DataView(dt_opbc, "Ty_le > 0", "Ma_dtgt", DataViewRowState.CurrentRows).ToTable(False, "Ma_dtgt", "Ty_le"))
        ' Returning here happens before anything is saved or deleted.
        If PbNoBasis(basis, acct) Then Return
        ' The rates are written even in mode 1, where they are not the basis.
        SaveToAssetsButton_Click(sender, e)
        ' Removing this month's earlier PbCode entries for the same debit and credit prefix makes
        ' a rerun replace the allocation instead of adding to it.
        AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co LIKE @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, PbDebit(), acct & "%", d1, d2)
        PbAllocate(d1, d2, PbDebit(), acct, basis)
        CatGrid(Grid_bravalia_sau_pb, AccQuery("SELECT tk_no, tk_co, ma_dtgt, so_tien FROM Ct WHERE ma_ct = @p0 AND tk_co LIKE @p1 AND ngay_ct >= @p2 AND ngay_ct <= @p3 ORDER BY tk_co, ma_dtgt", {PbCode, acct & "%", d1, d2}),
                "tk_no|TK nợ", "tk_co|TK có", "ma_dtgt|Công trình", "so_tien|Số tiền")
        ' The bar is only moved to its maximum after the whole run.
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
