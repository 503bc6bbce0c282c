#Region "Imports"
Imports System.Data.SqlClient
#End Region
Public NotInheritable Class AllocationForm
#Region "Khai bao bien"
    Dim conn As SqlConnection
    Dim Da_phanbo As SqlDataAdapter
    Dim Da_Ctung As SqlDataAdapter
    Dim Tb_Ctung As DataTable
    Dim Tb_phanbo As DataTable

#End Region

    ''' <summary>
    ''' Handlers are wired here in code rather than with Handles clauses, so each event has exactly
    ''' the handler added below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf AllocationForm_FormClosing
        AddHandler Me.Load, AddressOf AllocationForm_Load
        ' Handlers are attached only after InitializeComponent because it creates the grids and
        ' buttons, which are Nothing before it runs.
        AddHandler CtuPbGrid.KeyDown, AddressOf CtuPbGrid_KeyDown
        AddHandler PnkGrid.KeyDown, AddressOf PnkGrid_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
    End Sub

    Private Sub AllocationForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Objects with no Ty_le get a coefficient of 1.0, so every object starts with a usable
        ' share; after the loop, only the He_so column stays editable in the grid.
        Tb_phanbo = AccQuery("SELECT Ma_dtgt, Ten_dtgt, COALESCE(Ty_le, 1.0) AS He_so FROM Dm_dtgt ORDER BY Ma_dtgt", {})
        For Each c As DataColumn In Tb_phanbo.Columns
            c.ReadOnly = c.ColumnName <> "He_so"
        Next
        CatGrid(PnkGrid, Tb_phanbo, "Ma_dtgt|Đối tượng", "Ten_dtgt|Tên đối tượng", "He_so|Hệ số")
        ShowVouchers()
    End Sub

    Private Sub AllocationForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If conn IsNot Nothing Then conn.Dispose()
    End Sub

    ''' <summary>The allocation lines of the working month.</summary>
    Private Sub ShowVouchers()
        ' The month runs from the 1st to the day before the next month's 1st, so a working date of
        ' the 15th of a 30-day month gives the 1st through the 30th.
        Dim d1 As New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        Tb_Ctung = AccQuery("SELECT Id, so_ct, ngay_ct, tk_no, tk_co, ma_dtgt, so_tien FROM Ct WHERE ma_ct = @p0 AND ngay_ct >= @p1 AND ngay_ct <= @p2 ORDER BY tk_co, ma_dtgt", {PbCode, d1, d1.AddMonths(1).AddDays(-1)})
        CatGrid(CtuPbGrid, Tb_Ctung, "so_ct|Số CT", "ngay_ct|Ngày", "tk_no|TK nợ", "tk_co|TK có", "ma_dtgt|Đối tượng", "so_tien|Số tiền")
    End Sub

    ''' <summary>Delete removes the allocation line under the cursor.</summary>
    Private Sub CtuPbGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = CtuPbGridView.GetFocusedDataRow()
        ' Only Delete on a focused row acts; the ma_ct filter in the delete keeps it from removing
        ' anything but an allocation line.
        If e.KeyCode <> Keys.Delete OrElse r Is Nothing Then Return
        AccExec("DELETE FROM Ct WHERE Id = @p0 AND ma_ct = @p1", r("Id"), PbCode)
        ShowVouchers()
    End Sub

    Private Sub PnkGrid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Allocates the working month's balance of the account chosen to the costing objects in proportion to their coefficients, in place of its earlier allocation to that debit account, with the transfer's description or none.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1 As New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1), d2 = d1.AddMonths(1).AddDays(-1)
        ' A SelectedIndex of -1 (nothing chosen) is clamped to 0, so the first account in
        ' PbAccounts is used.
        Dim debit = If(TknoOption.SelectedIndex = 1, "631", "154"), acct = PbAccounts(Math.Max(PhanBoOption.SelectedIndex, 0))
        ' ToTable copies the two columns, so removing rows below leaves the grid's table
        ' untouched.
        Dim basis = Tb_phanbo.DefaultView.ToTable(False, "Ma_dtgt", "He_so")
        ' Objects with a missing or non-positive coefficient get no share; coefficients 1, 0 and 2
        ' leave two objects.
        For Each r In basis.Select("He_so IS NULL OR He_so <= 0")
            basis.Rows.Remove(r)
        Next
        ' Returning here, before the delete, keeps the month's earlier allocation intact.
        If PbNoBasis(basis, acct) Then Return
        ' The LIKE prefix also matches subaccounts of acct, and deleting before PbAllocate keeps a
        ' rerun from doubling the month's lines.
        AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co LIKE @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, debit, acct & "%", d1, d2)
        PbAllocate(d1, d2, debit, acct, basis)
        ' This clears the descriptions on the lines PbAllocate has just written.
        If LayDienGiaiOption.SelectedIndex = 1 Then AccExec("UPDATE Ct SET dien_giai = NULL WHERE ma_ct = @p0 AND tk_no = @p1 AND tk_co LIKE @p2 AND ngay_ct >= @p3 AND ngay_ct <= @p4", PbCode, debit, acct & "%", d1, d2)
        ShowVouchers()
    End Sub
End Class
