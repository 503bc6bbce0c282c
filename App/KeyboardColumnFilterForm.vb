Imports DevExpress.XtraEditors
Public NotInheritable Class KeyboardColumnFilterForm
    Public Sub New()
        InitializeComponent()
        ' Wiring must follow InitializeComponent, which creates these controls.
        AddHandler Me.Load, AddressOf frmFilterDate_Load
        ' This form also handles its own KeyDown, besides each editor's.
        AddHandler Me.KeyDown, AddressOf frmFilterDate_KeyDown
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub

    Private dialog As ColumnFilterDialog

    ''' <summary>A date column between two days, from a day or up to a day; the target's first date column to start with.</summary>
    Private Sub frmFilterDate_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' The three methods are the indexes DateCondition translates; the constructor finds the
        ' target view, which stays Nothing when no grid form is open, so the next line stops
        ' there.
        dialog = New ColumnFilterDialog(Me, TableNameLabel, ColumnNameLabel, LocationEdit, MethodList, ConditionSourceGroup, FirstValueEdit, SecondValueEdit, DescriptionLabel, {"Từ ngày đến ngày", "Từ ngày", "Đến ngày"}, AddressOf DateCondition)
        If dialog.View Is Nothing Then Return
        Dim d = dialog.View.Columns.FirstOrDefault(Function(c) ColumnType(dialog.View, c.FieldName) Is GetType(Date))
        ' IndexOf is zero-based and the position typed starts at 1, so a date column at index 2
        ' gives "3"; with no date column it gives "1". Setting the text raises EditValueChanged,
        ' which runs Locate.
        LocationEdit.Text = CStr(If(d Is Nothing, 0, dialog.View.Columns.IndexOf(d)) + 1)
        ' The range defaults to the first day of the month of G.Von_bang_ngay, up to that day
        ' itself.
        FirstValueEdit.Text = AccDateText(New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1))
        SecondValueEdit.Text = AccDateText(G.Von_bang_ngay)
    End Sub

    Private Function DateCondition() As String
        Dim m = MethodList.SelectedIndex
        ' Method 0 maps to the range (6), 1 to ">=" (4), and 2 to "<=" (5), which takes its single
        ' value from the second box.
        Return Condition(dialog.View, dialog.Field, If(m = 0, 6, If(m = 1, 4, 5)), If(m = 2, SecondValueEdit.Text, FirstValueEdit.Text), SecondValueEdit.Text)
    End Function

    ''' <summary>F5 filters, Escape closes, wherever the focus is.</summary>
    Private Sub frmFilterDate_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.F5 Then dialog.Apply()
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub LocationEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        dialog.Locate()
    End Sub

    Private Sub LocationEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    Private Sub MethodList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    Private Sub FirstValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Only "Từ ngày" needs just the first value, so Enter filters there; the other methods
        ' move on to the second box.
        dialog.Key(sender, e, MethodList.SelectedIndex = 1)
    End Sub

    Private Sub SecondValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e, True)
    End Sub
End Class
