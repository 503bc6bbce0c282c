Imports System.Data.SqlClient

''' <summary>
''' What the catalog forms share: a catalog's rows in a table that its adapter saves back, a row
''' written by its key, an empty or repeated code refused, and a lookup's text for a code.
''' </summary>
Friend Module DataCatalog
    ''' <summary>The rows of sql in a table; the adapter saves the table's changes back.</summary>
    Friend Function CatTable(ByRef cn As SqlConnection, ByRef da As SqlDataAdapter, ByVal sql As String) As DataTable
        taoketnoi(cn)
        da = New SqlDataAdapter(sql, cn)
        Dim builder As New SqlCommandBuilder(da)
        Dim t As New DataTable
        da.Fill(t)
        Return t
    End Function

    ''' <summary>Saves a grid's changes (a new row left blank is dropped); an empty or repeated code (column key) is refused with a message (False).</summary>
    Friend Function CatSave(ByVal da As SqlDataAdapter, ByVal t As DataTable, ByVal key As String) As Boolean
        For Each r In t.Rows.Cast(Of DataRow)().Where(Function(x) x.RowState = DataRowState.Added AndAlso x.ItemArray.All(Function(v) Convert.ToString(v).Trim() = "")).ToList()
            r.Delete()
        Next
        Dim codes = t.Rows.Cast(Of DataRow)().Where(Function(r) r.RowState <> DataRowState.Deleted).Select(Function(r) Convert.ToString(r(key)).Trim()).ToList()
        Dim fault = CatFault(codes.Any(Function(c) c = ""), codes.Distinct(StringComparer.OrdinalIgnoreCase).Count() < codes.Count)
        If fault <> "" Then Return CatRefuse(fault)
        da.Update(t)
        Return True
    End Function

    Friend Function CatFault(ByVal empty As Boolean, ByVal taken As Boolean) As String
        Return If(empty, "Chưa nhập mã.", If(taken, "Mã này đã có.", ""))
    End Function

    Friend Function CatRefuse(ByVal text As String) As Boolean
        MsgBox(text, MsgBoxStyle.Exclamation, "Danh mục")
        Return False
    End Function

    Friend Function CatHas(ByVal table As String, ByVal where As String, ParamArray args() As Object) As Boolean
        Return AccQuery("SELECT COUNT(*) FROM " & table & " WHERE " & where, args).Rows(0)(0) > 0
    End Function

    ''' <summary>Writes a row: the first keys columns (with their values) find it; changed when there, else added.</summary>
    Friend Sub CatWrite(ByVal table As String, ByVal keys As Integer, ByVal cols() As String, ByVal vals() As Object)
        Dim w = String.Join(" AND ", Enumerable.Range(0, keys).Select(Function(i) cols(i) & " = @p" & i))
        Dim sets = String.Join(", ", Enumerable.Range(keys, cols.Length - keys).Select(Function(i) cols(i) & " = @p" & i))
        If sets = "" OrElse AccExec("UPDATE " & table & " SET " & sets & " WHERE " & w, vals) = 0 Then
            If Not CatHas(table, w, vals.Take(keys).ToArray()) Then
                AccExec("INSERT INTO " & table & " (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, cols.Length).Select(Function(i) "@p" & i)) & ")", vals)
            End If
        End If
    End Sub

    ''' <summary>Shows t in the grid, its columns captioned ("field|caption", ...).</summary>
    Friend Sub CatGrid(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal t As Object, ParamArray captions() As String)
        Dim v = CType(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
        v.FocusedRowHandle = 0 ' Mono's grid fails to keep a position past the end of a shorter list
        grid.DataSource = t
        For Each c In captions
            Dim p = c.Split("|"c)
            If v.Columns(p(0)) IsNot Nothing Then v.Columns(p(0)).Caption = p(1)
        Next
    End Sub

    ''' <summary>Ends the edit of the grid's cell and row, so that the table holds what is typed.</summary>
    Friend Sub CatEndEdit(ByVal grid As DevExpress.XtraGrid.GridControl)
        grid.EndEdit()
        Dim b = TryCast(CType(grid, DataGridView).DataSource, BindingSource)
        If b IsNot Nothing Then b.EndEdit()
    End Sub

    ''' <summary>A date typed as dd/MM/yyyy, DBNull when none or not a date.</summary>
    Friend Function CatDate(ByVal box As Control) As Object
        Dim d As Date
        Return If(Date.TryParseExact(box.Text.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d), CObj(d), DBNull.Value)
    End Function

    ''' <summary>Fills a combo (an UltraCombo) with the rows of sql: the first column is the value, the second is shown.</summary>
    Friend Sub CatCombo(ByVal combo As ComboBox, ByVal sql As String)
        Dim t = AccQuery(sql, {})
        combo.DataSource = Nothing
        combo.ValueMember = t.Columns(0).ColumnName
        combo.DisplayMember = t.Columns(0).ColumnName
        combo.DataSource = t
        combo.SelectedIndex = -1
    End Sub
End Module
