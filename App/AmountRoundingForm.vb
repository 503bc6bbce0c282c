Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DevExpress.XtraEditors

Partial Public Class AmountRoundingForm
    ''' <summary>
    ''' Declared with Dim, so private, unlike the two public filter fields.
    ''' </summary>
    Public CodeFilter As String
    Public NameFilter As String
    Dim dblSoTienLamTronDen As Double

    ''' <summary>
    ''' The working month's voucher lines (of the voucher code CodeFilter and description NameFilter, when a caller
    ''' sets them) rounded to the nearest multiple of the amount typed; 0 or less is refused, and so is a locked month.
    ''' </summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessButton.Click
        dblSoTienLamTronDen = CDbl(AmountEditor.Value)
        If dblSoTienLamTronDen <= 0 Then MsgBox("Số tiền làm tròn phải lớn hơn 0.", MsgBoxStyle.Exclamation) : Return
        If MonthLocked(G.Von_bang_ngay) Then MsgBox("Tháng đã khóa.", MsgBoxStyle.Exclamation) : Return
        Dim d1 = New Date(G.Von_bang_ngay.Year, G.Von_bang_ngay.Month, 1)
        Dim n = AccExec("UPDATE Ct SET so_tien = ROUND(so_tien / @p0, 0) * @p0 WHERE ngay_ct >= @p1 AND ngay_ct < @p2 AND (@p3 = '' OR ma_ct = @p3) AND (@p4 = '' OR dien_giai LIKE '%' + @p4 + '%')",
                        dblSoTienLamTronDen, d1, d1.AddMonths(1), If(CodeFilter, ""), If(NameFilter, ""))
        MsgBox("Đã làm tròn " & n & " dòng chứng từ.", MsgBoxStyle.Information)
    End Sub
End Class
