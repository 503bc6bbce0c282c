' Exports one whole database table to an Excel workbook by automating Excel. Loading sets the
' table name and a default path. The file-type choice and the browse button only adjust that path.
' The OK button reads the table, writes it cell by cell to a new workbook, and saves it to the
' path as typed.
Partial Public Class FmFomat_Exel_4
    Inherits System.Windows.Forms.Form
    Dim cnn As ADODB.Connection

    ''' <summary>The table chosen in the table list (the items' table when none is), to a file in the Excel folder.</summary>
    Private Sub FmFomat_Exel_4_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        LblBangHH.Text = If(ActiveTable() = "", "dmvt", ActiveTable())
        Opt_LoaiFile.SelectedIndex = 0
        TxtPath.Text = IO.Path.Combine(ExcelFolder, LblBangHH.Text & ".xls")
    End Sub

    Private Sub Opt_LoaiFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Opt_LoaiFile.SelectedIndexChanged
        ' Index 1 gives .xml and any other index gives .xls; an empty path stays empty instead of
        ' turning into a bare extension.
        If TxtPath.Text <> "" Then TxtPath.Text = IO.Path.ChangeExtension(TxtPath.Text, If(Opt_LoaiFile.SelectedIndex = 1, ".xml", ".xls"))
    End Sub

    Private Sub CmdPath_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdPath.Click
        Using d As New SaveFileDialog With {.Filter = "Excel (*.xls;*.xml)|*.xls;*.xml", .FileName = TxtPath.Text}
            If d.ShowDialog(Me) = DialogResult.OK Then TxtPath.Text = d.FileName
        End Using
    End Sub

    ''' <summary>The table's rows to the workbook: its name as the title, the column names in bold on row 3, the rows below; no file name is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOK.Click
        If TxtPath.Text.Trim() = "" Then
            MsgBox("Chưa nhập tên tệp.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim t = AccQuery("SELECT * FROM [" & LblBangHH.Text & "]", {})
        ' Late-bound creation needs Excel on the machine; everything is written to the new
        ' workbook's active sheet.
        Dim xl = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = xl.Workbooks.Add().ActiveSheet
        ws.Cells(1, 1).Value = LblBangHH.Text.ToUpper() : ws.Cells(1, 1).Font.Bold = True
        ' The maximum is one more than the row count so the save gets the final step: with 10 rows
        ' the loop moves the bar to 10 and the save moves it to 11.
        Prg.Properties.Maximum = t.Rows.Count + 1 : Prg.Position = 0
        For c = 0 To t.Columns.Count - 1
            ws.Cells(3, c + 1).Value = t.Columns(c).ColumnName : ws.Cells(3, c + 1).Font.Bold = True
        Next
        For r = 0 To t.Rows.Count - 1
            For c = 0 To t.Columns.Count - 1
                ' Data starts on row 4, so row 2 stays blank; a null field leaves its cell empty.
                If Not IsDBNull(t.Rows(r)(c)) Then ws.Cells(r + 4, c + 1).Value = t.Rows(r)(c)
            Next
            Prg.Position = r + 1
        Next
        ' The whole folder chain is created before saving, and a relative path is resolved against
        ' the current directory.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(TxtPath.Text)))
        xl.ActiveWorkbook.SaveAs(TxtPath.Text)
        Prg.Position = Prg.Properties.Maximum
        MsgBox("Đã xuất " & t.Rows.Count & " dòng ra " & TxtPath.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdThoat.Click
        Close()
    End Sub
End Class
