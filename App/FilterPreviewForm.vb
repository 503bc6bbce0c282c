''' <summary>
''' Filters the target grid's column on lists of values separated by ";": rows whose value is in the
''' first list and in none of the second. On load it builds a ColumnFilterDialog with one method and
''' ListCondition as its condition, so the dialog's Apply calls back into this form. Typing a
''' position finds the column and shows the filter it already has. Enter moves from box to box and
''' filters on the second value; Escape closes.
''' </summary>
Public NotInheritable Class FilterPreviewForm
    Private _Tablename As String
    Private _ColumnName As String
    Private _CodeName As String
    Private _stringcondition As String
    Private str_FilterCond As String
    Private _str_FilterName As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf frmFilter_nhieugiatri_Load
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub

    Private dialog As ColumnFilterDialog

    ''' <summary>Values listed with ";": the rows whose column holds one of the first list and none of the second.</summary>
    Private Sub frmFilter_nhieugiatri_Load(ByVal sender As Object, ByVal e As EventArgs)
        dialog = New ColumnFilterDialog(Me, TableNameLabel, ColumnNameLabel, LocationEdit, MethodList, ConditionSourceGroup, FirstValueEdit, SecondValueEdit, DescriptionLabel, {"Bằng một trong các giá trị, trừ các giá trị ô sau"}, AddressOf ListCondition)
        _Tablename = TableNameLabel.Text
        ' The dialog must exist first, because the change handler calls dialog.Locate; this opens
        ' the form on column 1.
        LocationEdit.Text = "1"
    End Sub

    Private Function ListCondition() As String
        ' This runs only from Apply, which has already refused an empty column or first value. A
        ' value that does not parse for the column's type throws FormatException, which Apply
        ' reports.
        Dim t = ColumnType(dialog.View, _ColumnName), col = "[" & _ColumnName & "]"
        ' For a text column, "a; b;;c" gives "'a', 'b', 'c'"; empty items are skipped.
        Dim lits = Function(s As String) String.Join(", ", s.Split(";"c).Where(Function(x) x.Trim() <> "").Select(Function(x) Literal(t, x.Trim())))
        _stringcondition = col & " IN (" & lits(FirstValueEdit.Text) & ")" & If(SecondValueEdit.Text.Trim() = "", "", " AND " & col & " NOT IN (" & lits(SecondValueEdit.Text) & ")")
        Return _stringcondition
    End Function

    ''' <summary>The column at the position, and the filter it has now (the preview), which the values can replace.</summary>
    Private Sub LocationEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        dialog.Locate()
        _ColumnName = dialog.Field : _CodeName = ColumnNameLabel.Text
        ' The empty check also covers a missing target, since Locate then leaves Field empty.
        str_FilterCond = If(_ColumnName = "", "", dialog.View.Columns(_ColumnName).FilterInfo.FilterString)
        DescriptionLabel.Text = If(str_FilterCond = "", "Cột chưa lọc.", "Đang lọc: " & str_FilterCond)
    End Sub

    Private Sub LocationEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    Private Sub MethodList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    Private Sub FirstValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter here only tabs to the second box, so the filter is applied from there, even when
        ' that box is empty.
        dialog.Key(sender, e)
    End Sub

    Private Sub SecondValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e, True)
        ' This keeps the condition built last; if Apply refused, the earlier one stays.
        _str_FilterName = _stringcondition
    End Sub
End Class
