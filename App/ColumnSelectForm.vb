''' <summary>
''' Lets the user choose which columns of a grid view are shown and in what order. On load, every
''' column of the view from TargetView is listed by field and caption in a source grid, and the
''' columns now visible fill the selected list. Double-clicks add a field to the selected list or
''' remove one. OK gives each column the position of its field in that list.
''' </summary>
Public NotInheritable Class ColumnSelectForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub


    Private target As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>The target's columns (field, caption); those shown now are the ones selected.</summary>
    Private Sub ColumnSelectForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        target = TargetView(Me)
        ' With no view, both lists stay empty and OK refuses, since target stays Nothing.
        If target Is Nothing Then LabelSelected.Text = "Chưa mở danh sách nào." : Return
        Dim t As New DataTable(TargetName(target))
        t.Columns.Add("Cot") : t.Columns.Add("Tieu_de")
        For Each c In target.Columns
            t.Rows.Add(c.FieldName, c.Caption)
            ' Preselected fields follow the order of the Columns collection, not the current
            ' on-screen order.
            If c.Visible Then SelectedColumns.Items.Add(c.FieldName)
        Next
        SourceGrid.DataSource = t
    End Sub

    Private Sub SourceGridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles SourceGridView.DoubleClick
        Dim f = CStr(SourceGridView.GetFocusedRowCellValue("Cot"))
        ' With no focused row CStr gives Nothing, which VB compares equal to "", so nothing is
        ' added.
        If f <> "" AndAlso Not SelectedColumns.Items.Contains(f) Then SelectedColumns.Items.Add(f)
    End Sub

    Private Sub SelectedColumns_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles SelectedColumns.DoubleClick
        If SelectedColumns.SelectedItem IsNot Nothing Then SelectedColumns.Items.Remove(SelectedColumns.SelectedItem)
    End Sub

    ''' <summary>The target shows the columns selected, in their order; none selected is refused.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOk.Click
        If target Is Nothing OrElse SelectedColumns.Items.Count = 0 Then MsgBox("Chưa chọn cột hiển thị.", MsgBoxStyle.Exclamation) : Return
        Dim shown = SelectedColumns.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToList()
        For Each c In target.Columns
            ' IndexOf gives -1 for a field not in the list, which hides that column; with shown =
            ' {"B", "A"}, B gets 0, A gets 1 and an unlisted C gets -1.
            c.VisibleIndex = shown.IndexOf(c.FieldName)
        Next
        Close()
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
End Class
