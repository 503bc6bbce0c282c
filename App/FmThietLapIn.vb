' Lets the user pick columns from the grid of the last-opened form and print that grid's displayed
' rows as a report. On load the source list is filled with the grid's columns. Enter adds the
' focused column to the chosen list and Delete removes the selected one, and each change refreshes
' the three total labels from SumColumns. Printing copies the shown rows into a table of the
' chosen columns and can add a total row. It then stores the choice under the grid's name for the
' previous-layout button and passes the table to AccReport.
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports VBoracleLib
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class FmThietLapIn
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnThu As SqlConnection
    Dim sSql As String
    Dim cmd As SqlCommand

    ''' <summary>
    ''' Nothing when no target grid is found, in which case restoring does nothing and printing is
    ''' refused.
    ''' </summary>
    Private View As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>The columns printed last, by the grid's table name (Cmd_Lay_Mau_Truoc takes them again).</summary>
    Private Shared LastColumns As New Dictionary(Of String, List(Of FixedColumn))

    ''' <summary>The columns of the grid on the form opened last (GridTools.TargetView), its name as the title.</summary>
    Private Sub FmThietLapIn_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        View = TargetView(Me)
        Dim cols As New DataTable()
        cols.Columns.Add("Ma") : cols.Columns.Add("Ten")
        If View IsNot Nothing Then
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
                ' A column with no caption is listed under its field name.
                cols.Rows.Add(c.FieldName, If(c.Caption = "", c.FieldName, c.Caption))
            Next
            TxtTieude.Text = TargetName(View).ToUpper()
        End If
        Lst_Nguon.DataSource = cols
        Lst02.ValueMember = "Code"
        OptDongTongCong.SelectedIndex = 0
    End Sub

    Private Sub FmThietLapIn_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then Cmd_In.PerformClick()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub Lst_Nguon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Lst_Nguon.KeyDown
        Dim h = Lst_Nguon_Gridview.FocusedRowHandle
        If e.KeyCode <> Keys.Enter OrElse h < 0 Then Return
        Dim code = CStr(Lst_Nguon_Gridview.GetRowCellValue(h, "Ma"))
        ' A code that is already chosen is not added again, so each field appears in the list at
        ' most once.
        If Not Lst02.Items.Cast(Of FixedColumn)().Any(Function(x) x.Code = code) Then Lst02.Items.Add(New FixedColumn With {.Code = code, .Caption = CStr(Lst_Nguon_Gridview.GetRowCellValue(h, "Ten"))})
        ShowSums()
    End Sub

    Private Sub Lst02_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Lst02.KeyDown
        If e.KeyCode = Keys.Delete AndAlso Lst02.SelectedIndex >= 0 Then Lst02.Items.RemoveAt(Lst02.SelectedIndex) : ShowSums()
    End Sub

    ''' <summary>The first three number columns chosen: those the total line adds up.</summary>
    Private Function SumColumns() As List(Of FixedColumn)
        Dim t = TryCast(View?.GridControl.DataSource, DataTable)
        ' Only chosen columns whose DataTable type is one of the five numeric types qualify, kept
        ' in the chosen order and capped at three. If the grid's source is not a DataTable, the
        ' list is empty.
        Return Lst02.Items.Cast(Of FixedColumn)().Where(Function(c) t IsNot Nothing AndAlso t.Columns.Contains(c.Code) AndAlso {GetType(Decimal), GetType(Double), GetType(Integer), GetType(Long), GetType(Single)}.Contains(t.Columns(c.Code).DataType)).Take(3).ToList()
    End Function

    Private Sub ShowSums()
        Dim s = SumColumns()
        Dim labels = {TxtBTgop_1, TxtBTgop_2, TxtBTgop_3}
        For i = 0 To 2
            ' Unused labels are blanked so a removed column leaves no stale caption.
            labels(i).Text = If(i < s.Count, s(i).Caption, "")
        Next
    End Sub

    Private Sub Cmd_Lay_Mau_Truoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Lay_Mau_Truoc.Click
        If View Is Nothing OrElse Not LastColumns.ContainsKey(TargetName(View)) Then Return
        Lst02.Items.Clear()
        Lst02.Items.AddRange(LastColumns(TargetName(View)).ToArray())
        ShowSums()
    End Sub

    ''' <summary>The grid's rows as it shows them (filtered), in the chosen columns, under the title, with the total line when asked; no column chosen is refused.</summary>
    Private Sub Cmd_In_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_In.Click
        Dim chosen = Lst02.Items.Cast(Of FixedColumn)().ToList()
        If View Is Nothing OrElse chosen.Count = 0 Then
            MsgBox("Chưa chọn cột để in.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim src = CType(View.GridControl.DataSource, DataTable), t = src.Clone()
        ' Removing the unchosen columns from a clone keeps the source's types and column order, so
        ' the report table follows the source order, not the order of choice.
        t.Columns.Cast(Of DataColumn)().Where(Function(c) Not chosen.Any(Function(x) x.Code = c.ColumnName)).ToList().ForEach(Sub(c) t.Columns.Remove(c))
        ' The maximum is at least 1, so an empty grid still gives a valid maximum.
        Prg.Properties.Maximum = Math.Max(View.RowCount, 1)
        For h = 0 To View.RowCount - 1
            Dim r = t.NewRow()
            For Each c As DataColumn In t.Columns
                ' Reading through the view takes rows in their displayed order with the filter
                ' applied; a missing value is stored as DBNull.
                r(c) = If(View.GetRowCellValue(h, c.ColumnName), DBNull.Value)
            Next
            t.Rows.Add(r) : Prg.Position = h + 1
        Next
        If OptDongTongCong.SelectedIndex = 0 Then
            Dim total = t.NewRow()
            For Each c In SumColumns()
                ' The sums are computed before the total row is added, so only data rows are
                ' counted.
                total(c.Code) = t.Compute("SUM([" & c.Code & "])", "")
            Next
            ' A text label could not be stored in a numeric column, so it is written only when the
            ' first column holds strings.
            If t.Columns(0).DataType Is GetType(String) Then total(0) = "Tổng cộng"
            t.Rows.Add(total)
        End If
        LastColumns(TargetName(View)) = chosen
        ' Each column is passed as code|caption|width, where the width is 720 integer-divided by
        ' the column count and capped at 200. Three columns give 240, so 200; five give 144.
        AccReport(TxtTieude.Text, "", t, chosen.Select(Function(c) c.Code & "|" & c.Caption & "|" & Math.Min(200, 720 \ chosen.Count)).ToArray())
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cmd_Thoat.Click
        Close()
    End Sub
End Class
