Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Public NotInheritable Class ColumnFilterForm2
    Dim str_Caption As String
    Dim _str_FilterName As String
    Dim _Table_Name As String
    Dim str_FilterCond As String
    Dim FilterString As String
    Dim str_DataType As String
    Dim str_width As Integer

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent because the controls are Nothing
        ' before it. Adding a Handles clause as well would run a handler twice.
        AddHandler Me.Load, AddressOf frmFilterNormal_Load
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub

    Private dialog As ColumnFilterDialog

    Private Sub frmFilterNormal_Load(ByVal sender As Object, ByVal e As EventArgs)
        dialog = New ColumnFilterDialog(Me, TableNameLabel, ColumnNameLabel, LocationEdit, MethodList, ConditionSourceGroup, FirstValueEdit, SecondValueEdit, DescriptionLabel, Methods,
                                        Function() Condition(dialog.View, dialog.Field, MethodList.SelectedIndex, FirstValueEdit.Text, SecondValueEdit.Text))
        _Table_Name = TableNameLabel.Text
        LocationEdit.Text = "1"
    End Sub

    Private Sub LocationEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        dialog.Locate()
        _str_FilterName = dialog.Field : str_Caption = ColumnNameLabel.Text
    End Sub

    Private Sub LocationEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    Private Sub MethodList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e)
    End Sub

    ''' <summary>One value is enough but for a range (the last method).</summary>
    Private Sub FirstValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e, MethodList.SelectedIndex < Methods.Length - 1)
    End Sub

    Private Sub SecondValueEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        dialog.Key(sender, e, True)
    End Sub
End Class

''' <summary>
''' The filter, search and column tools work on the grid of the form opened last (the target): its
''' view's columns, filters and focused row.
''' </summary>
Friend Module GridTools
    Friend ReadOnly Methods As String() = {"Bằng", "Khác", "Bắt đầu bằng", "Chứa", "Lớn hơn hoặc bằng", "Nhỏ hơn hoặc bằng", "Trong khoảng"}

    ''' <summary>The view of the grid on the visible form opened last, other than the tool and the main window; Nothing when there is none.</summary>
    Friend Function TargetView(ByVal tool As Form) As GridView
        For Each f In Application.OpenForms.Cast(Of Form)().Reverse()
            If f Is tool OrElse TypeOf f Is RibbonForm OrElse Not f.Visible Then Continue For
            Dim g = GridsOf(f).FirstOrDefault()
            If g IsNot Nothing Then Return CType(g.MainView, GridView)
        Next
        Return Nothing
    End Function

    Private Function GridsOf(ByVal c As Control) As IEnumerable(Of DevExpress.XtraGrid.GridControl)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) If(TypeOf x Is DevExpress.XtraGrid.GridControl, {CType(x, DevExpress.XtraGrid.GridControl)}, GridsOf(x)))
    End Function

    ''' <summary>The target's table name, else its form's caption.</summary>
    Friend Function TargetName(ByVal view As GridView) As String
        Dim t = TryCast(view.GridControl.DataSource, DataTable)
        Return If(t IsNot Nothing AndAlso t.TableName <> "", t.TableName, view.GridControl.FindForm().Text)
    End Function

    Friend Function ColumnType(ByVal view As GridView, ByVal field As String) As Type
        Dim t = TryCast(view.GridControl.DataSource, DataTable)
        Return If(t IsNot Nothing AndAlso t.Columns.Contains(field), t.Columns(field).DataType, GetType(String))
    End Function

    ''' <summary>A value as a DataView filter writes it for the column's type (dates typed dd/MM/yyyy).</summary>
    Friend Function Literal(ByVal t As Type, ByVal v As String) As String
        If t Is GetType(Date) Then Return "#" & Date.ParseExact(v.Trim(), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
        If t IsNot GetType(String) Then Return Decimal.Parse(v.Trim(), Globalization.CultureInfo.CurrentCulture).ToString(Globalization.CultureInfo.InvariantCulture)
        Return "'" & v.Replace("'", "''") & "'"
    End Function

    ''' <summary>The condition of a method (index into Methods) on the column with one or two values.</summary>
    Friend Function Condition(ByVal view As GridView, ByVal field As String, ByVal method As Integer, ByVal v1 As String, ByVal v2 As String) As String
        Dim col = "[" & field & "]", t = ColumnType(view, field), text = "CONVERT(" & col & ", 'System.String') LIKE '"
        Select Case method
            Case 0 : Return col & " = " & Literal(t, v1)
            Case 1 : Return col & " <> " & Literal(t, v1)
            Case 2 : Return text & v1.Replace("'", "''") & "*'"
            Case 3 : Return text & "*" & v1.Replace("'", "''") & "*'"
            Case 4 : Return col & " >= " & Literal(t, v1)
            Case 5 : Return col & " <= " & Literal(t, v1)
            Case Else : Return col & " >= " & Literal(t, v1) & " AND " & col & " <= " & Literal(t, v2)
        End Select
    End Function

    ''' <summary>The column's distinct values in the rows shown, as text (dates dd/MM/yyyy), in order.</summary>
    Friend Function DistinctValues(ByVal view As GridView, ByVal field As String) As Object()
        Return Enumerable.Range(0, view.RowCount).Select(Function(h) view.GetRowCellValue(h, field)).Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).Distinct().OrderBy(Function(v) v).Select(Function(v) CObj(If(TypeOf v Is Date, AccDateText(CDate(v)), Convert.ToString(v)))).ToArray()
    End Function

    ''' <summary>The field of the target's column in focus, else its first.</summary>
    Friend Function FocusedField(ByVal view As GridView) As String
        Dim c = view.GridControl.CurrentCell
        Dim f = If(c Is Nothing, "", view.GridControl.Columns(c.ColumnIndex).DataPropertyName)
        Return If(f <> "", f, view.Columns(0).FieldName)
    End Function

    ''' <summary>A list form's grid shows the rows of the query (values as @p0, @p1...), under the name given.</summary>
    Friend Sub FillList(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal name As String, ByVal sql As String, ByVal ParamArray args() As Object)
        Dim t = AccQuery(sql, args)
        t.TableName = name
        grid.DataSource = t
    End Sub

    ''' <summary>The condition on the column of the target; a new filter first clears the other columns'. The rows left.</summary>
    Friend Function ApplyFilter(ByVal view As GridView, ByVal field As String, ByVal cond As String, ByVal addToCurrent As Boolean) As Integer
        If Not addToCurrent Then view.ActiveFilter.Clear()
        view.Columns(field).FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(cond)
        Return view.RowCount
    End Function
End Module

''' <summary>
''' What the three column filter dialogs share (ColumnFilterForm2, FilterPreviewForm, KeyboardColumnFilterForm):
''' the target, the column at the position typed, Enter from field to field, and the filter applied.
''' </summary>
Friend NotInheritable Class ColumnFilterDialog
    Friend ReadOnly View As GridView
    Friend Field As String = ""
    Private ReadOnly tool As Form, location As TextEdit, methods As ListBoxControl, source As RadioGroup, column As LabelControl, first As TextEdit, second As TextEdit, description As LabelControl
    Private ReadOnly makeCondition As Func(Of String)

    Friend Sub New(ByVal tool As Form, ByVal table As LabelControl, ByVal column As LabelControl, ByVal location As TextEdit, ByVal methods As ListBoxControl, ByVal source As RadioGroup,
                   ByVal first As TextEdit, ByVal second As TextEdit, ByVal description As LabelControl, ByVal methodNames As String(), ByVal makeCondition As Func(Of String))
        Me.tool = tool : Me.location = location : Me.methods = methods : Me.source = source : Me.column = column : Me.first = first : Me.second = second : Me.description = description : Me.makeCondition = makeCondition
        View = TargetView(tool)
        methods.Items.AddRange(methodNames) : methods.SelectedIndex = 0
        source.SelectedIndex = 0
        If View Is Nothing Then
            description.Text = "Chưa mở danh sách nào để lọc."
            Return
        End If
        table.Text = TargetName(View)
    End Sub

    ''' <summary>The column at the position typed (from 1).</summary>
    Friend Sub Locate()
        Dim i As Integer
        Field = If(View IsNot Nothing AndAlso Integer.TryParse(location.Text, i) AndAlso i >= 1 AndAlso i <= View.Columns.Count, View.Columns(i - 1).FieldName, "")
        column.Text = If(Field = "", "", View.Columns(Field).Caption)
    End Sub

    ''' <summary>Enter goes on to the next field; on the last value (the second, or the first when one value is enough) it filters.</summary>
    Friend Sub Key(ByVal sender As Object, ByVal e As KeyEventArgs, Optional ByVal lastValue As Boolean = False)
        If e.KeyCode = Keys.Escape Then tool.Close()
        If e.KeyCode <> Keys.Enter Then Return
        If lastValue Then Apply() Else SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Filters the target on the column; no column or no value is refused.</summary>
    Friend Sub Apply()
        If View Is Nothing OrElse Field = "" OrElse first.Text.Trim() = "" Then
            MsgBox("Chọn cột (vị trí) và nhập giá trị lọc.", MsgBoxStyle.Exclamation)
            Return
        End If
        Try
            Dim cond = makeCondition()
            description.Text = ApplyFilter(View, Field, cond, source.SelectedIndex = 1) & " dòng: " & cond
        Catch ex As FormatException
            MsgBox("Giá trị không hợp với kiểu của cột: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
