Imports System.Data.SqlClient
Public Class SortProgressForm

    Public Sub New()
        InitializeComponent()
        ' Wire these after InitializeComponent, which creates the controls; a Handles clause on
        ' any handler would also make it run twice.
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler SortOptionRadioGroup.SelectedIndexChanged, AddressOf SortOptionRadioGroup_SelectedIndexChanged
    End Sub

#Region "Khai bao bien Ket Noi du lieu"
    Private cnTemp As ADODB.Connection
    Private cmd As ADODB.Command
    Private cnSQL As SqlConnection
#End Region


    Private Sub SortOptionRadioGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        LabelControl1.Text = "Đánh lại số chứng từ trong năm " & If(SortOptionRadioGroup.SelectedIndex = 0, "theo ngày chứng từ", "theo số chứng từ hiện có")
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes focus straight on, so tabbing never stops on the progress bar.
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' The working year's vouchers of each code (but HD unless asked) numbered again from 1 (code + 4 digits)
    ''' in the order chosen; only counted with "check only". A year with a month locked for the user is refused.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim d1 = New Date(G.Von_bang_ngay.Year, 1, 1), d2 = New Date(G.Von_bang_ngay.Year, 12, 31)
        ' Checked before anything is deleted or renumbered, so one locked month among the twelve
        ' stops the whole year.
        If Enumerable.Range(1, 12).Any(Function(m) MonthLocked(New Date(d1.Year, m, 1))) Then MsgBox("Năm có tháng đã khóa, không đánh lại số.", MsgBoxStyle.Exclamation) : Return
        If DeleteVoucherIdCheckEdit.Checked AndAlso Not NoSortCheckEdit.Checked Then AccExec("DELETE FROM Ct WHERE ngay_ct BETWEEN @p0 AND @p1 AND so_tien = 0 AND so_luong = 0", d1, d2)
        ' Returns one row per code and number with its earliest date, sorted by code first so each
        ' code's rows come together in the chosen order; so_ct breaks ties between equal dates.
        Dim t = AccQuery("SELECT ma_ct, so_ct, MIN(ngay_ct) AS ngay FROM Ct WHERE ngay_ct BETWEEN @p0 AND @p1" & If(SortHdbrCheckEdit.Checked, "", " AND ma_ct <> 'HD'") &
                         " GROUP BY ma_ct, so_ct ORDER BY ma_ct, " & If(SortOptionRadioGroup.SelectedIndex = 0, "MIN(ngay_ct), so_ct", "so_ct"), {d1, d2})
        Dim changed = 0
        ' GroupBy keeps the query's order inside each group, so k follows it, and the count
        ' restarts at 1 for each code.
        For Each g In t.Rows.Cast(Of DataRow)().GroupBy(Function(r) CStr(r("ma_ct")))
            Dim k = 0
            For Each r In g
                k += 1
                ' For example, the seventh row of code PT gets PT0007.
                Dim so = g.Key & k.ToString("0000")
                If so = CStr(r("so_ct")) Then Continue For
                changed += 1
                ' The "~" prefix keeps a new number from matching one not yet renumbered: swapping
                ' PT0001 and PT0002 without it would merge both vouchers under PT0001.
                If Not NoSortCheckEdit.Checked Then AccExec("UPDATE Ct SET so_ct = @p0 WHERE ma_ct = @p1 AND so_ct = @p2 AND ngay_ct BETWEEN @p3 AND @p4", "~" & so, g.Key, r("so_ct"), d1, d2)
            Next
        Next
        ' Runs only once every update is done, and drops the leading "~" from every so_ct in Ct
        ' that has one.
        If Not NoSortCheckEdit.Checked Then AccExec("UPDATE Ct SET so_ct = SUBSTRING(so_ct, 2, 50) WHERE so_ct LIKE '~%'")
        ProgressBar.Position = ProgressBar.Maximum
        MsgBox(changed & " chứng từ " & If(NoSortCheckEdit.Checked, "sai thứ tự.", "đã đánh lại số."), MsgBoxStyle.Information)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
