' Finds the rows of the target grid view that satisfy a typed filter expression, evaluated by
' DataTable.Select on the table behind the view. It then focuses the first match in the view's
' order and reports how many rows match. Pressing Enter in the condition box runs the same search
' as the button.
Imports DevExpress.Utils
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Imports Infragistics.Win.UltraWinGrid

Public NotInheritable Class ConditionInputForm

    Public Sub New()
        InitializeComponent()
        AddHandler LocateButton.Click, AddressOf LocateButton_Click
        AddHandler ConditionEdit.KeyDown, AddressOf ConditionEdit_KeyDown
    End Sub

    Private Sub ConditionEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then LocateButton.PerformClick()
    End Sub

    ''' <summary>Focuses the target's first row that meets the condition (as a DataView reads it) and says how many do; a condition it cannot read is refused.</summary>
    Private Sub LocateButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim view = TargetView(Me)
        If view Is Nothing OrElse view.RowCount = 0 Then ConditionLabel.Text = "Chưa mở danh sách nào." : Return
        Try
            Dim matched As New HashSet(Of DataRow)(view.GetDataRow(0).Table.Select(ConditionEdit.Text))
            ' Walks the view's handles from 0 to RowCount-1, so the first match follows the view's
            ' order and rows outside the view are not counted; if handles 1 and 3 match, handle 1
            ' gets focus and the label reports 2 rows, at row 2.
            Dim rows = Enumerable.Range(0, view.RowCount).Where(Function(h) matched.Contains(view.GetDataRow(h))).ToList()
            If rows.Count > 0 Then view.FocusedRowHandle = rows(0)
            ConditionLabel.Text = rows.Count & " dòng thỏa điều kiện" & If(rows.Count > 0, "; đang ở dòng " & (rows(0) + 1), "")
        Catch ex As Exception When TypeOf ex Is EvaluateException OrElse TypeOf ex Is SyntaxErrorException
            MsgBox("Điều kiện không đúng: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
