' Sets one column of the table picked in the table list to a single typed value in all rows, after
' showing how many rows the table holds. ActiveTable() and strActiveServerField carry that choice
' into the form. The load step counts the rows, and the OK step runs the update.
Imports DevExpress.XtraEditors
Public NotInheritable Class TableReplaceForm
    Private MyTongdongthayTren_file_excel As Int64
    Private MyTongdongFilter As Int64

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf TableReplaceForm_Load
        AddHandler txtBTTHAY.KeyDown, AddressOf txtBTTHAY_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

    ''' <summary>The table and column chosen in the table list (strActiveServerTable, strActiveServerField).</summary>
    Private Sub TableReplaceForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        ReplaceTableLabel.Text = ActiveTable()
        ReplaceColumnLabel.Text = strActiveServerField
        ' With no table chosen, the counts stay blank and no query runs.
        If ReplaceTableLabel.Text = "" Then Return
        MyTongdongFilter = CLng(AccQuery("SELECT COUNT(*) FROM [" & ActiveTable() & "]", {}).Rows(0)(0))
        TotalRowsEdit.Text = CStr(MyTongdongFilter)
        txt_SodongFilter.Text = CStr(MyTongdongFilter)
    End Sub

    Private Sub txtBTTHAY_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then OkButton.PerformClick()
    End Sub

    ''' <summary>Every row of the table takes the new value in the column (without accents unless Vietnamese is checked); refused without a table and column chosen.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If ActiveTable() = "" OrElse strActiveServerField = "" Then
            MsgBox("Chọn bảng và cột trong Danh sách bảng dữ liệu (nhấn đúp vào cột).", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim v = txtBTTHAY.Text
        ' FormD splits accented letters into a base letter plus combining marks, and the marks are
        ' dropped. đ and Đ do not decompose, so they are swapped by hand; Hà Nội Đông becomes Ha
        ' Noi Dong.
        If Not VietnameseCheck.Checked Then v = New String(v.Normalize(System.Text.NormalizationForm.FormD).Where(Function(c) Globalization.CharUnicodeInfo.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark).ToArray()).Replace("đ", "d").Replace("Đ", "D")
        ' The value travels as parameter @p0, while the table and column names are bracketed into
        ' the text; AccExec's result is what ReplaceRowsEdit shows.
        MyTongdongthayTren_file_excel = AccExec("UPDATE [" & ActiveTable() & "] SET [" & strActiveServerField & "] = @p0", v)
        ReplaceRowsEdit.Text = CStr(MyTongdongthayTren_file_excel)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
