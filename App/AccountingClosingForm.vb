' Lets the user pick a month of the year held in G.Von_bang_ngay, derives that month's last day as
' the date, and either closes or reopens the books at it. Both actions first read the latest lock
' date in Khoa_so to refuse a conflicting request. They then run their two statements in one
' transaction on the connection opened by taoketnoi, advancing the progress bar once per
' statement.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb

Public Class AccountingClosingForm
    Dim cnn_Chamcong As SqlConnection
    Dim _Delegate As SqlCommand
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Dispose()
        Me.Close()
    End Sub

    Private Sub AccountingClosingForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        OptionGroup.CheckedIndex = 0
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        ' Taking the 1st of the chosen month, adding a month and going back a day gives its last
        ' day; index 1 in a leap year gives 29 February.
        If MonthCombo.SelectedIndex >= 0 Then EndDateEditor.DateTime = New Date(G.Von_bang_ngay.Year, MonthCombo.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
    End Sub

    ''' <summary>
    ''' Closes the books up to the date: the lock (Khoa_so), which vouchers up to it then respect, and each
    ''' account's balance at that date (So_du_tk). Reopening removes the locks and balances from the date on.
    ''' Refused: closing on or before a date already closed, reopening where nothing is closed.
    ''' </summary>
    Private Sub CloseAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAccountsButton.Click
        Dim d = EndDateEditor.DateTime.Date, closing = CInt(OptionGroup.Value) = 1
        Dim last = AccQuery("SELECT MAX(Ngay_khoa) FROM Khoa_so", {}).Rows(0)(0)
        ' Closing needs a date after the latest lock. Reopening needs the latest lock to be on or
        ' after the date, so some lock is removed.
        If closing AndAlso Not IsDBNull(last) AndAlso CDate(last) >= d Then
            MsgBox("Sổ đã khoá đến ngày " & AccDateText(CDate(last)) & ".", MsgBoxStyle.Exclamation) : Return
        ElseIf Not closing AndAlso (IsDBNull(last) OrElse CDate(last) < d) Then
            MsgBox("Ngày " & AccDateText(d) & " chưa khoá sổ.", MsgBoxStyle.Exclamation) : Return
        End If
        ProgressBar.Value = 0
        taoketnoi(cnn_Chamcong)
        Using tx = cnn_Chamcong.BeginTransaction()
            ' The balance insert nets every ledger row up to the date per account. The positive
            ' net goes to Du_no and the negative to Du_co, leaving the other side 0; debits 100
            ' and credits 30 give Du_no 70 and Du_co 0.
            For Each stmt As String In If(closing, {"INSERT INTO Khoa_so (Ngay_khoa, Nguoi_khoa) VALUES (@p0, @p1)",
                    "INSERT INTO So_du_tk (Ngay, Tk, Du_no, Du_co) SELECT @p0, Tk, CASE WHEN SUM(Ps_no - Ps_co) > 0 THEN SUM(Ps_no - Ps_co) ELSE 0 END," &
                    " CASE WHEN SUM(Ps_no - Ps_co) < 0 THEN SUM(Ps_co - Ps_no) ELSE 0 END FROM v_so_cai WHERE ngay_ct <= @p0 GROUP BY Tk"},
                    {"DELETE FROM Khoa_so WHERE Ngay_khoa >= @p0", "DELETE FROM So_du_tk WHERE Ngay >= @p0"})
                _Delegate = New SqlCommand(stmt, cnn_Chamcong, tx)
                _Delegate.Parameters.AddWithValue("@p0", d) : _Delegate.Parameters.AddWithValue("@p1", giaidieu.Ten_Nhan_Vien)
                _Delegate.ExecuteNonQuery()
                ' Two statements at 50 each bring the bar to 100.
                ProgressBar.Value += 50
            Next
            ' Nothing is kept unless both statements succeed; an exception leaves Using to dispose
            ' the uncommitted transaction, which rolls it back.
            tx.Commit()
        End Using
        MsgBox(If(closing, "Đã khoá sổ đến ngày ", "Đã mở khoá sổ từ ngày ") & AccDateText(d) & ".", MsgBoxStyle.Information)
    End Sub
End Class
