' Filters the focused grid column by a method chosen from Methods and a value typed or picked from
' that column's distinct values. Condition builds the expression and ApplyFilter applies it. The
' result text shows what ApplyFilter returned, followed by the expression. Load must find a target
' grid first, because it sets view and kyhieucot.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Public NotInheritable Class ColumnFilterForm
    Private strma As String
    Private bieuthuc As String
    Private loaithuchien As String
    Private kyhieucot As String

    Private view As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>The target's column in focus (kyhieucot), its values to choose from.</summary>
    Private Sub ColumnFilterForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        view = TargetView(Me)
        Lst_KieuLoc.Items.AddRange(Methods) : Lst_KieuLoc.SelectedIndex = 0
        ' Index 0 makes ApplyFilter's last argument False, unlike the editor form's default of 1.
        ConditionOptionGroup.SelectedIndex = 0
        If view Is Nothing Then TableNameValueLabel.Text = "Chưa mở danh sách nào để lọc." : Return
        TableNameValueLabel.Text = TargetName(view)
        kyhieucot = FocusedField(view)
        ColumnNameLabel.Text = view.Columns(kyhieucot).Caption
        FilterValueCombo.Properties.Items.AddRange(DistinctValues(view, kyhieucot))
    End Sub

    Private Sub Lst_KieuLoc_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Lst_KieuLoc.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>Enter on the value filters the column by the way chosen (a range takes "a;b"); the expression shows below.</summary>
    Private Sub FilterValueCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles FilterValueCombo.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        strma = FilterValueCombo.Text
        ' A missing grid and a blank value show the same message.
        If view Is Nothing OrElse strma.Trim() = "" Then MsgBox("Chưa nhập giá trị lọc.", MsgBoxStyle.Exclamation) : Return
        loaithuchien = CStr(Lst_KieuLoc.SelectedIndex)
        ' Splitting on ';' sends the first and last parts: "10;20" gives "10" and "20". A value
        ' with no ';' is sent twice, so "5" gives "5" and "5".
        bieuthuc = Condition(view, kyhieucot, Lst_KieuLoc.SelectedIndex, strma.Split(";"c)(0), strma.Split(";"c).Last())
        FilterInputEdit.Text = ApplyFilter(view, kyhieucot, bieuthuc, ConditionOptionGroup.SelectedIndex = 1) & " dòng: " & bieuthuc
    End Sub
End Class
