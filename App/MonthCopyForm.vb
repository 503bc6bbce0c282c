' Copies one payroll type's salary lines from one month of the working year (the year of
' G.Von_bang_ngay) to another. Changing the copy option or either month refreshes a hint with both
' months' line counts, and each count is a LineCount query on Bang_luong for the type chosen in
' PhaseBox. OK checks that the months differ, that the source month has lines, and that the user
' agrees to replace a target month that already has lines. It then deletes the target month and
' refills it with one INSERT…SELECT.
Imports System.Data.SqlClient
Public NotInheritable Class MonthCopyForm
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnStr As SqlConnection
    Dim cmdStr As SqlCommand
    ''' <summary>
    ''' Cnt keeps the source-month count from the last ShowCounts, and i keeps the row count the
    ''' last copy reported.
    ''' </summary>
    Dim i, Cnt As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf MonthCopyForm_Load
        AddHandler CopyOptions.SelectedIndexChanged, AddressOf CopyOptions_SelectedIndexChanged
        AddHandler ToMonthBox.SelectedIndexChanged, AddressOf ToMonthBox_SelectedIndexChanged
        AddHandler FromMonthBox.SelectedIndexChanged, AddressOf FromMonthBox_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub

    Private Sub MonthCopyForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        PhaseBox.SelectedIndex = 0
        ' The clamp keeps January valid: month 1 gives index −1, so index 0 is used, and From and
        ' To then start equal.
        FromMonthBox.SelectedIndex = Math.Max(G.Von_bang_ngay.Month - 2, 0)
        ToMonthBox.SelectedIndex = G.Von_bang_ngay.Month - 1
        CopyOptions.SelectedIndex = 0
    End Sub

    Private Sub CopyOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ShowCounts()
    End Sub

    Private Sub FromMonthBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ShowCounts()
    End Sub

    Private Sub ToMonthBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        ShowCounts()
    End Sub

    ''' <summary>How many lines each month chosen holds, in the hint.</summary>
    Private Sub ShowCounts()
        ' This returns until all three boxes have a selection, because the index-change handlers
        ' fire while Load is still setting the boxes one by one.
        If FromMonthBox.SelectedIndex < 0 OrElse ToMonthBox.SelectedIndex < 0 OrElse PhaseBox.SelectedIndex < 0 Then Return
        Cnt = LineCount(CInt(FromMonthBox.EditValue))
        HintLabel.Text = "Tháng " & FromMonthBox.EditValue & ": " & Cnt & " dòng lương; tháng " & ToMonthBox.EditValue & ": " & LineCount(CInt(ToMonthBox.EditValue)) & " dòng."
    End Sub

    Private Function LineCount(ByVal thang As Integer) As Integer
        ' The array values bind in order to @p0, @p1 and @p2, so the count is for the chosen type,
        ' the working year and the given month.
        Return CInt(AccQuery("SELECT COUNT(*) FROM Bang_luong WHERE Loai_luong = @p0 AND Nam = @p1 AND Thang = @p2", {PhaseBox.EditValue, G.Von_bang_ngay.Year, thang}).Rows(0)(0))
    End Function

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus is pushed past the progress bar so it never holds focus.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>
    ''' Copies the payroll lines of the type from one month of the working year to another: all of each line,
    ''' or the base salary alone (coefficient 1). The same month is refused; a month that has lines is
    ''' replaced only when the user agrees.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim fromM = CInt(FromMonthBox.EditValue), toM = CInt(ToMonthBox.EditValue), nam = G.Von_bang_ngay.Year
        If fromM = toM Then
            MsgBox("Tháng nguồn và tháng đích phải khác nhau.", MsgBoxStyle.Exclamation)
            Return
        End If
        If LineCount(fromM) = 0 Then
            MsgBox("Tháng " & fromM & " chưa có lương.", MsgBoxStyle.Exclamation)
            Return
        End If
        ' An empty target month is not asked about, and Cancel leaves both months untouched.
        If LineCount(toM) > 0 AndAlso MsgBox("Tháng " & toM & " đã có lương. Chép đè?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Ok Then Return
        ' Deleting before inserting leaves the target month with only the copied lines.
        AccExec("DELETE FROM Bang_luong WHERE Loai_luong = @p0 AND Nam = @p1 AND Thang = @p2", PhaseBox.EditValue, nam, toM)
        ' Here @p2 is the target month and @p3 the source. For option 0, He_so and Luong are kept;
        ' for any other option, He_so becomes 1 and Luong becomes Luong_ctu.
        i = AccExec("INSERT INTO Bang_luong (Loai_luong, Nam, Thang, Ma_nv, Luong_ctu, He_so, Luong) SELECT Loai_luong, Nam, @p2, Ma_nv, Luong_ctu, " &
                    If(CopyOptions.SelectedIndex = 0, "He_so, Luong", "1, Luong_ctu") & " FROM Bang_luong WHERE Loai_luong = @p0 AND Nam = @p1 AND Thang = @p3", PhaseBox.EditValue, nam, toM, fromM)
        ProgressBar.Position = ProgressBar.Maximum
        ' Refreshing the hint shows the new counts for both months.
        ShowCounts()
        MsgBox("Đã chép " & i & " dòng lương sang tháng " & toM & ".", MsgBoxStyle.Information)
    End Sub
End Class
