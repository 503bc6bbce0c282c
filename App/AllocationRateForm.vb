' Lets the user set each work's allocation rate (%) in memory and then write every rate back to
' Dm_dtgt. All handlers share frm_dt_ct, which is loaded once on Load and feeds both the lookup
' and the grid. Picking a work in the lookup fills its name and rate, and Cmd_Tiep puts the typed
' rate into that work's row. CopyButton instead derives every rate from the working month's 621
' totals. Nothing reaches the database until SaveButton passes its 100% check.
Imports System.Data.DataSet
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public Class AllocationRateForm
    Dim cnmaster As New SqlConnection
    Dim frm_dt_ct As DataTable
    Dim dt_c As DataTable

    Dim cmd_ins_ct_sp As SqlDataAdapter
    Dim m_Macongtrinh As String
    Dim m_mact As String
    Dim m_Tile As Double
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub AllocationRateForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        frm_dt_ct = AccQuery("SELECT Ma_dtgt, Ten_dtgt, Ty_le FROM Dm_dtgt ORDER BY Ma_dtgt", {})
        ContractLookUp.Properties.DataSource = frm_dt_ct
        CatGrid(RateGrid, frm_dt_ct, "Ma_dtgt|Công trình", "Ten_dtgt|Tên công trình", "Ty_le|Tỷ lệ (%)")
    End Sub

    Private Sub ContractLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ContractLookUp.EditValueChanged
        m_Macongtrinh = AccValue(ContractLookUp)
        ' Doubling apostrophes keeps a code containing one from breaking the Select filter. If
        ' there is no match the name is cleared, but the rate box keeps whatever it last held.
        Dim r = frm_dt_ct.Select("Ma_dtgt = '" & m_Macongtrinh.Replace("'", "''") & "'")
        ContractNameTextBox.Text = If(r.Length = 0, "", Convert.ToString(r(0)("Ten_dtgt")))
        If r.Length > 0 AndAlso Not IsDBNull(r(0)("Ty_le")) Then RateTextBox.Text = CStr(r(0)("Ty_le"))
    End Sub

    Private Sub Fields_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ContractLookUp.KeyDown, RateTextBox.KeyDown
        AccEnterTab(e)
    End Sub

    ''' <summary>Puts the rate typed against the work chosen in the grid, then goes on to the next.</summary>
    Private Sub Cmd_Tiep_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Tiep.Click
        ' If(…, "") guards the case where nothing has been picked yet and m_Macongtrinh is still
        ' Nothing.
        Dim r = frm_dt_ct.Select("Ma_dtgt = '" & If(m_Macongtrinh, "").Replace("'", "''") & "'")
        ' TryParse writes straight into the m_Tile field. A missing work or unparsable text only
        ' shows the message and changes no row.
        If r.Length = 0 OrElse Not Double.TryParse(RateTextBox.Text, m_Tile) Then MsgBox("Chọn công trình và nhập tỷ lệ.", MsgBoxStyle.Exclamation) : Return
        ' This changes only the in-memory row, so it is lost unless SaveButton runs afterwards.
        r(0)("Ty_le") = m_Tile
        RateTextBox.Text = "" : ContractLookUp.Focus()
    End Sub

    ''' <summary>Takes each work's share (%) of the working month's direct material cost (621) as its rate.</summary>
    Private Sub CopyButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyButton.Click
        Dim d1 As New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        ' The range runs from the first to the last day of G.Von_bang_ngay's month, for example 1
        ' to 31 March for any March date. Rows whose ma_ct equals PbCode are left out.
        dt_c = AccQuery("SELECT ma_dtgt, SUM(so_tien) FROM Ct WHERE tk_no LIKE @p0 AND ma_dtgt <> '' AND ma_ct <> @p1 AND ngay_ct >= @p2 AND ngay_ct <= @p3 GROUP BY ma_dtgt", {"621%", PbCode, d1, d1.AddMonths(1).AddDays(-1)})
        Dim total = dt_c.Rows.Cast(Of DataRow)().Sum(Function(x) CDec(x(1)))
        ' A zero total leaves all rates untouched and avoids dividing by zero.
        If total = 0 Then Return
        For Each r As DataRow In frm_dt_ct.Rows
            Dim c = dt_c.Select("ma_dtgt = '" & CStr(r("Ma_dtgt")).Replace("'", "''") & "'")
            ' For example, totals A=300 and B=100 give 75 and 25, and works with no 621 cost get
            ' 0. Rounding to 2 places can make the sum miss 100, since three equal shares give
            ' 99.99.
            r("Ty_le") = If(c.Length = 0, 0D, Math.Round(CDec(c(0)(1)) * 100 / total, 2))
        Next
    End Sub

    ''' <summary>Writes the rates to the works (Dm_dtgt); refuses rates that add up to more than 100%.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        ' DBNull rates count as 0. For example, 60+50=110 is refused before any row is written.
        If frm_dt_ct.Rows.Cast(Of DataRow)().Sum(Function(r) If(IsDBNull(r("Ty_le")), 0D, CDec(r("Ty_le")))) > 100 Then MsgBox("Tổng tỷ lệ vượt 100%.", MsgBoxStyle.Exclamation) : Return
        For Each r As DataRow In frm_dt_ct.Rows
            ' One UPDATE is issued per row, including rows whose rate is DBNull.
            AccExec("UPDATE Dm_dtgt SET Ty_le = @p0 WHERE Ma_dtgt = @p1", r("Ty_le"), r("Ma_dtgt"))
        Next
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
