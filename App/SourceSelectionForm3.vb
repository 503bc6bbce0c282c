' Lists the server's non-system databases on which a payroll query succeeds, then gathers the
' chosen month's payroll for the working year from each selected database and exports it. On load,
' each database is probed with PayrollRows, and any that raises a SqlException is dropped. On OK,
' PayrollRows runs again for each selected source. Each result is tagged with its source in a
' Nguon column and merged into one table. It can then be collapsed to one line per source before
' it goes to PayrollExport.
Imports System.Data.SqlClient
Imports Infragistics
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB
Imports Infragistics.Win

Public Class SourceSelectionForm3
    Dim mCtyCode As String

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub


    ''' <summary>The sources: the server's databases that hold a payroll.</summary>
    Private Sub SourceSelectionForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        PayrollInit(MonthCombo, New ComboBox(), PayrollTypeCombo, "VP")
        NameCombo.SelectedIndex = 0
        Dim t = AccQuery("SELECT name FROM sys.databases WHERE name NOT IN ('master', 'tempdb', 'model', 'msdb') ORDER BY name", {})
        For Each r In t.Select()
            Try
                ' Only whether this call throws matters here, and its rows are discarded. A
                ' database that raises SqlException is marked deleted.
                PayrollRows("", 0, 0, 0, database:=CStr(r("name")))
            Catch ex As SqlClient.SqlException
                r.Delete()
            End Try
        Next
        ' AcceptChanges drops the rows marked deleted, so the grid lists only databases that
        ' passed the probe.
        t.AcceptChanges()
        SourceGrid.DataSource = t
    End Sub

    Private Sub SelectAllCheck_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SelectAllCheck.CheckedChanged
        ' The grid selection is what OK reads as the list of sources.
        If SelectAllCheck.Checked Then SourceGridView.SelectAll() Else SourceGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' The working year's payroll of the month and type from each source selected (mCtyCode: the source
    ''' read), line by line with its source, or one line per source; none selected is refused.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim sources = SourceGridView.GetSelectedRows().Select(Function(h) CStr(SourceGridView.GetRowCellValue(h, "name"))).ToList()
        If sources.Count = 0 Then
            MsgBox("Chưa chọn nguồn số liệu.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim all As DataTable = Nothing
        ' The loop variable is the mCtyCode field, so after the loop it still holds the last
        ' source read.
        For Each mCtyCode In sources
            Dim t = PayrollRows(PayrollTypeCombo.Value, G.Von_bang_ngay.Year, CInt(MonthCombo.Value), CInt(MonthCombo.Value), database:=mCtyCode)
            ' Nguon is placed first and filled with the source name, so rows stay traceable after
            ' the merge.
            t.Columns.Add("Nguon").SetOrdinal(0)
            For Each r As DataRow In t.Rows
                r("Nguon") = mCtyCode
            Next
            If all Is Nothing Then all = t Else all.Merge(t)
        Next
        ' A value of 1 gives one line per source. For example, sources with 3 and 2 rows give
        ' So_nguoi 3 and 2, each with its Luong total.
        If CInt(NameCombo.Value) = 1 Then
            Dim sum As New DataTable(all.TableName & "_TH")
            sum.Columns.Add("Nguon") : sum.Columns.Add("So_nguoi", GetType(Integer)) : sum.Columns.Add("Luong", GetType(Decimal))
            For Each g In all.Rows.Cast(Of DataRow)().GroupBy(Function(r) CStr(r("Nguon")))
                ' A null Luong counts as 0 in the sum.
                sum.Rows.Add(g.Key, g.Count(), g.Sum(Function(r) If(IsDBNull(r("Luong")), 0D, CDec(r("Luong")))))
            Next
            all = sum
        End If
        PayrollExport(all)
    End Sub

    Private Sub SourceGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Double-click acts like OK.
        OkButton.PerformClick()
    End Sub

    Private Sub SourceGridView_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter acts like OK.
        If e.KeyCode = Keys.Enter Then OkButton.PerformClick()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
