''' <summary>
''' Lets the user pick columns of a target grid and adds a text column merging their values. Loading
''' lists the grid's field names and captions, Enter copies the focused field name into the merge
''' list and Delete removes the selected one. OK needs View set at load and the grid bound to a
''' DataTable.
''' </summary>
Public NotInheritable Class ColumnMergeForm
#Region " Windows Form Designer generated code "

    Dim Ten_The As String
    Dim Ket_Qua_Tach As String
    Dim Cot_Dang_xet As String

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf ColumnMergeForm_Load
        AddHandler Lst_DsCot_Gop.KeyDown, AddressOf Lst_DsCot_Gop_KeyDown
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Lst_DsCot_Nguon.KeyDown, AddressOf Lst_DsCot_Nguon_KeyDown
    End Sub


    ''' <summary>
    ''' Set at load; if it stays Nothing, OK refuses to merge.
    ''' </summary>
    Private View As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>The columns of the grid on the form opened last (GridTools.TargetView).</summary>
    Private Sub ColumnMergeForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        View = TargetView(Me)
        Dim cols As New DataTable()
        cols.Columns.Add("Cot") : cols.Columns.Add("Ten_cot")
        If View IsNot Nothing Then
            Ten_The = TargetName(View)
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
                cols.Rows.Add(c.FieldName, c.Caption)
            Next
        End If
        Lst_DsCot_Nguon.DataSource = cols
    End Sub

    ''' <summary>Enter: the focused source column joins the list of columns to merge.</summary>
    Private Sub Lst_DsCot_Nguon_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' A negative handle means no data row is focused, so nothing is read.
        If e.KeyCode <> Keys.Enter OrElse GridView1.FocusedRowHandle < 0 Then Return
        Cot_Dang_xet = CStr(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "Cot"))
        ' Skipping names already listed keeps each column once in the merged name and value.
        If Not Lst_DsCot_Gop.Items.Contains(Cot_Dang_xet) Then Lst_DsCot_Gop.Items.Add(Cot_Dang_xet)
    End Sub

    ''' <summary>Delete: the selected column leaves the list.</summary>
    Private Sub Lst_DsCot_Gop_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete AndAlso Lst_DsCot_Gop.SelectedIndex >= 0 Then Lst_DsCot_Gop.Items.RemoveAt(Lst_DsCot_Gop.SelectedIndex)
    End Sub

    ''' <summary>A new column of the grid holding the chosen columns' values joined by a space; fewer than two columns are refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim t = If(View Is Nothing, Nothing, TryCast(View.GridControl.DataSource, DataTable))
        ' Also refused when the grid has no DataTable behind it.
        If t Is Nothing OrElse Lst_DsCot_Gop.Items.Count < 2 Then
            MsgBox("Chọn ít nhất hai cột để gộp.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim names = Lst_DsCot_Gop.Items.Cast(Of String)().ToList()
        ' Field names joined by underscores name the result, so Ho and Ten give Ho_Ten. Running
        ' again with the same list overwrites that column rather than adding another.
        Ket_Qua_Tach = String.Join("_", names)
        If Not t.Columns.Contains(Ket_Qua_Tach) Then t.Columns.Add(Ket_Qua_Tach, GetType(String))
        For Each r As DataRow In t.Rows
            ' Deleted rows are skipped because their values can't be read. DBNull becomes an empty
            ' string and empty values are dropped, so Ho "Le" with an empty Ten gives "Le", not
            ' "Le ".
            If r.RowState <> DataRowState.Deleted Then r(Ket_Qua_Tach) = String.Join(" ", names.Select(Function(n) Convert.ToString(r(n))).Where(Function(x) x <> ""))
        Next
        ' A VisibleIndex equal to the column count places the new column last.
        If View.Columns.ColumnByFieldName(Ket_Qua_Tach) Is Nothing Then View.Columns.Add(New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = Ket_Qua_Tach, .Caption = Ket_Qua_Tach, .VisibleIndex = View.Columns.Count})
        Close()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
