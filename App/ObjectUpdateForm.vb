Partial Public Class ObjectUpdateForm

    ''' <summary>A costing object already there shows its name, account and date.</summary>
    Private Sub TxtMADTGT_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMADTGT.Leave
        Dim t = AccQuery("SELECT Ten_dtgt, Tk, Ngay FROM Dm_dtgt WHERE Ma_dtgt = @p0", {TxtMADTGT.Text.Trim()})
        If t.Rows.Count = 0 Then Return
        ObjectNameEditor.Text = Convert.ToString(t.Rows(0)(0)) : AccountEditor.Text = Convert.ToString(t.Rows(0)(1))
        If Not IsDBNull(t.Rows(0)(2)) Then PostingDateEditor.Value = CDate(t.Rows(0)(2))
    End Sub

    ''' <summary>Adds the costing object (Dm_dtgt), or changes the one of that code; an empty code or name is refused.</summary>
    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateButton.Click
        Dim code = TxtMADTGT.Text.Trim()
        If code = "" OrElse ObjectNameEditor.Text.Trim() = "" Then CatRefuse("Chưa nhập mã hoặc tên đối tượng.") : TxtMADTGT.Focus() : Return
        CatWrite("Dm_dtgt", 1, {"Ma_dtgt", "Ten_dtgt", "Tk", "Ngay"}, {code, ObjectNameEditor.Text.Trim(), AccountEditor.Text.Trim(), PostingDateEditor.Value.Date})
        TxtMADTGT.Text = "" : ObjectNameEditor.Text = "" : AccountEditor.Text = ""
        TxtMADTGT.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub
End Class
