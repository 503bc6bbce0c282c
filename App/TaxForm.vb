Imports Infragistics.Win
Public Class TaxForm

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates the editors and button these attach to.
        AddHandler TaxRateEditor.KeyDown, AddressOf TaxRateEditor_KeyDown
        AddHandler TaxAmountEditor.KeyDown, AddressOf TaxAmountEditor_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

    ''' <summary>The goods lines (not the VAT lines) of the voucher whose number is typed.</summary>
    Private Function Goods() As DataTable
        Return AccQuery("SELECT Id, so_tien FROM Ct WHERE so_ct = @p0 AND ISNULL(kieu_ct, '') <> @p1 ORDER BY Id", {NoteTextEditor.Text.Trim(), VcTaxKind})
    End Function

    ''' <summary>Enter: the tax of the voucher's goods at the rate typed, then the next field.</summary>
    Private Sub TaxRateEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        TaxAmountEditor.Value = Goods().Rows.Cast(Of DataRow)().Sum(Function(r) Math.Round(CDec(r("so_tien")) * CDec(TaxRateEditor.Value) / 100))
        AccEnterTab(e)
    End Sub

    Private Sub TaxAmountEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Writes the tax on the voucher's goods lines at the rate; the last line takes what rounding leaves of the tax typed. Refused: no such voucher, a locked date.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim t = Goods()
        If t.Rows.Count = 0 Then MsgBox("Không có chứng từ số '" & NoteTextEditor.Text.Trim() & "'.", MsgBoxStyle.Exclamation) : NoteTextEditor.Focus() : Return
        If VcRefused(VcDateFault(CDate(AccQuery("SELECT MIN(ngay_ct) FROM Ct WHERE so_ct = @p0", {NoteTextEditor.Text.Trim()}).Rows(0)(0)))) Then Return
        Dim rest = CDec(TaxAmountEditor.Value)
        For i = 0 To t.Rows.Count - 1
            Dim tax = If(i = t.Rows.Count - 1, rest, Math.Round(CDec(t.Rows(i)("so_tien")) * CDec(TaxRateEditor.Value) / 100))
            AccExec("UPDATE Ct SET tien_thue = @p0 WHERE Id = @p1", tax, t.Rows(i)("Id"))
            rest -= tax
        Next
        Close()
    End Sub

End Class
