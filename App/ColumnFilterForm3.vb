' Filters a grid view on one column, picked by its position counted from 1, keeping the rows that
' lie between two values. Load finds the view and sets the position to 1, which picks the first
' column and lists its distinct values. Double-clicks fill the two value boxes, and Enter in the
' second box builds the condition, negates it if chosen, and applies it. All the handlers share
' the view and the field name.
Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public NotInheritable Class ColumnFilterForm3
    Dim type_Form As String

    ''' <summary>
    ''' field stays "" until a valid position is typed, and an empty field blocks filtering.
    ''' </summary>
    Private view As DevExpress.XtraGrid.Views.Grid.GridView, field As String = ""

    Private Sub ColumnFilterForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        view = TargetView(Me)
        ConditionOption.SelectedIndex = 0
        If view Is Nothing Then TableNameLabel.Text = "Chưa mở danh sách nào để lọc." : Return
        TableNameLabel.Text = TargetName(view)
        ' This raises EditValueChanged, so the first column is picked without any typing.
        LocationText.Text = "1"
    End Sub

    ''' <summary>The column at the position typed (from 1), and its distinct values to choose from.</summary>
    Private Sub LocationText_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LocationText.EditValueChanged
        Dim i As Integer
        ' With five columns, "3" picks the third column's field name, while "0", "6" or text that
        ' is not a number gives "".
        field = If(view IsNot Nothing AndAlso Integer.TryParse(LocationText.Text, i) AndAlso i >= 1 AndAlso i <= view.Columns.Count, view.Columns(i - 1).FieldName, "")
        ColumnTextLabel.Text = If(field = "", "", view.Columns(field).Caption)
        CacheList.Items.Clear()
        If field = "" Then Return
        CacheList.Items.AddRange(DistinctValues(view, field))
    End Sub

    ''' <summary>A value double-clicked goes to the first box, then to the second.</summary>
    Private Sub CacheList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles CacheList.DoubleClick
        If CacheList.SelectedItem Is Nothing Then Return
        ' If the first box is empty or both are filled, the value starts a new pair in the first
        ' box; otherwise it fills the second box.
        If ValueText1.Text = "" OrElse ValueText2.Text <> "" Then ValueText1.Text = CStr(CacheList.SelectedItem) : ValueText2.Text = "" Else ValueText2.Text = CStr(CacheList.SelectedItem)
    End Sub

    Private Sub Text_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles LocationText.KeyDown, ValueText1.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Enter on the second value filters the rows whose column is within (or outside) the two values; no column or value is refused.</summary>
    Private Sub ValueText2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ValueText2.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        If field = "" OrElse ValueText1.Text = "" OrElse ValueText2.Text = "" Then MsgBox("Chọn cột và nhập hai giá trị.", MsgBoxStyle.Exclamation) : Return
        Dim cond = Condition(view, field, 6, ValueText1.Text, ValueText2.Text)
        ' Choice 1 keeps the rows outside the range instead.
        If ConditionOption.SelectedIndex = 1 Then cond = "NOT (" & cond & ")"
        ' The title shows the row count that ApplyFilter returns.
        Text = "Lọc theo vị trí: " & ApplyFilter(view, field, cond, True) & " dòng"
    End Sub

End Class
