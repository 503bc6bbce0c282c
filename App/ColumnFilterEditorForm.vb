' Lets the user edit the focused grid column's filter as a typed expression, then on Enter apply
' it, remove that column's filter or clear every filter, depending on the action list's selected
' index. Load sets view and kyhieucot from the target grid, and each handler depends on that. When
' Load finds no grid, view stays Nothing and the handlers return early. FilterValueEdit offers a
' shortcut: Condition builds an expression from a single value, and the user finishes it in
' TxtThucHienLoc before ApplyFilter runs.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System
Public NotInheritable Class ColumnFilterEditorForm
    Private bieuthuc As String
    Private loaithuchien As String
    Private kyhieucot As String

    Private view As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>The filter of the target's column in focus (kyhieucot), to edit.</summary>
    Private Sub ColumnFilterEditorForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        view = TargetView(Me)
        ' Item order matters: indexes 0, 1 and 2 map to the Select Case in TxtThucHienLoc_KeyDown,
        ' so reordering the items changes what Enter does.
        FilterTypeList.Items.AddRange({"Áp dụng biểu thức", "Bỏ lọc cột này", "Bỏ mọi lọc"}) : FilterTypeList.SelectedIndex = 0
        ' Index 1 makes ApplyFilter's last argument True in TxtThucHienLoc_KeyDown;
        ' ColumnFilterForm starts at 0, which passes False.
        ConditionOptionGroup.SelectedIndex = 1
        ' Returning here leaves kyhieucot Nothing, so every handler checks view before using the
        ' column.
        If view Is Nothing Then TableNameValueLabel.Text = "Chưa mở danh sách nào để lọc." : Return
        TableNameValueLabel.Text = TargetName(view)
        kyhieucot = FocusedField(view)
        ColumnNameLabel.Text = view.Columns(kyhieucot).Caption
        ' Editing starts from the column's current filter string rather than an empty box.
        TxtThucHienLoc.Text = view.Columns(kyhieucot).FilterInfo.FilterString
    End Sub

    ''' <summary>Enter on a value writes the expression "column = value", to edit further.</summary>
    Private Sub FilterValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FilterValueEdit.KeyDown
        If e.KeyCode <> Keys.Enter OrElse view Is Nothing Then Return
        ' Passes method index 0 and an empty second value to Condition.
        TxtThucHienLoc.Text = Condition(view, kyhieucot, 0, FilterValueEdit.Text, "")
        TxtThucHienLoc.Focus()
    End Sub

    Private Sub FilterTypeList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FilterTypeList.KeyDown
        ' Enter moves focus to the next control, the same as Tab.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Enter on the expression applies it to the column, or takes the column's filter or every filter off; an expression the grid cannot read is refused.</summary>
    Private Sub TxtThucHienLoc_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TxtThucHienLoc.KeyDown
        If e.KeyCode <> Keys.Enter OrElse view Is Nothing Then Return
        bieuthuc = TxtThucHienLoc.Text.Trim() : loaithuchien = CStr(FilterTypeList.SelectedIndex)
        Try
            Select Case FilterTypeList.SelectedIndex
                Case 0 : ApplyFilter(view, kyhieucot, bieuthuc, ConditionOptionGroup.SelectedIndex = 1)
                Case 1 : view.Columns(kyhieucot).FilterInfo = Nothing
                Case Else : view.ActiveFilter.Clear()
            End Select
        Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
            view.Columns(kyhieucot).FilterInfo = Nothing
            MsgBox("Biểu thức lọc không đúng: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
        ' The caption reports the grid's row count after any of the three actions, including after
        ' a refused expression.
        Text = "Sửa bộ lọc: " & view.RowCount & " dòng"
    End Sub
End Class
