''' <summary>
''' Searches the view TargetView gives: Enter in the text box clicks OK, which scans rows onward
''' from the focused one and reports in the caption; OK is bold while focused.
''' </summary>
Public Class SearchForm

    Public Sub New()
        InitializeComponent()
        AddHandler SearchTextEditor.KeyDown, AddressOf SearchTextEditor_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler OkButton.Enter, AddressOf OkButton_Enter
        AddHandler OkButton.Leave, AddressOf OkButton_Leave
    End Sub


    Private Sub SearchTextEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then OkButton.PerformClick()
    End Sub

    ''' <summary>Focuses the next row of the target (after the one in focus, from the top again) that holds the text in any column; none is said in the caption.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim view = TargetView(Me), s = SearchTextEditor.Text.Trim()
        If view Is Nothing OrElse s = "" Then Return
        Dim n = view.RowCount
        For k = 1 To n
            ' With 5 rows and row 3 focused, k runs 1 to 5 giving rows 4, 0, 1, 2, 3, so the
            ' focused row is tried last; a handle below -1 counts as -1, so the scan starts at row
            ' 0.
            Dim h = (Math.Max(view.FocusedRowHandle, -1) + k) Mod n
            If view.Columns.Any(Function(c) Convert.ToString(view.GetRowCellValue(h, c.FieldName)).IndexOf(s, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                view.FocusedRowHandle = h
                ' The caption counts rows from 1.
                Text = "Tìm kiếm: dòng " & (h + 1)
                Return
            End If
        Next
        ' A view with zero rows skips the loop and lands here.
        Text = "Tìm kiếm: không thấy """ & s & """"
    End Sub

    Private Sub OkButton_Enter(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Font = New Font(OkButton.Font, FontStyle.Bold)
    End Sub

    Private Sub OkButton_Leave(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Font = New Font(OkButton.Font, FontStyle.Regular)
    End Sub
End Class
