''' <summary>
''' This form holds no state, and Cancel only closes the form.
''' </summary>
Public NotInheritable Class AddColumnsForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CmdThemCot_Click(sender As System.Object, e As System.EventArgs) Handles AddColumnButton.Click
        ' The bar is reset before the option check, so a refused click leaves it at zero.
        ProgressBar.Position = 0
        ' Only the ma_cong_trinh option is handled; if it is not checked, nothing is changed.
        If Not Opt_ThemMaCongTrinh.Checked Then MsgBox("Chưa chọn cột cần thêm.", MsgBoxStyle.Exclamation) : Exit Sub
        ' AddColumn's Boolean picks the message: True is reported as the column added, False as Ct
        ' already having it.
        MsgBox(If(AddColumn(ConnectionStrings.DatabaseName, "Ct", "ma_cong_trinh"), "Đã thêm cột ma_cong_trinh vào bảng Ct.", "Bảng Ct đã có cột ma_cong_trinh."), MsgBoxStyle.Information)
        ProgressBar.Position = ProgressBar.Maximum
    End Sub

    Private Sub CmdThoat_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click

        Me.Close()

    End Sub

    Private Sub CmdThembang_Click(sender As System.Object, e As System.EventArgs) Handles AddTableButton.Click
        ProgressBar.Position = 0
        ' UpdateDatabases is given a new ProgressBar instance rather than the form's bar, so the
        ' form's bar only jumps from zero to full; the returned text becomes the title.
        TitleLabel.Text = UpdateDatabases({ConnectionStrings.DatabaseName}, Schema.FilePath, New ProgressBar())
        ProgressBar.Position = ProgressBar.Maximum
    End Sub

End Class
