Partial Public Class FolderSelectionForm

    Public Sub New()
        InitializeComponent()
        ' Wiring must follow InitializeComponent, which creates these controls.
        AddHandler RunButton.Click, AddressOf RunButton_Click
        AddHandler ChooseFolderButton.Click, AddressOf ChooseFolderButton_Click
        ' The progress bar's ValueChanged handler runs each time its value is set, not only on
        ' user input.
        AddHandler ProgressBar.ValueChanged, AddressOf ProgressBar_ValueChanged
        AddHandler ExtraButton.Click, AddressOf ExtraButton_Click
    End Sub

    Private Sub ChooseFolderButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The dialog opens at whatever path the editor already holds, and if the user cancels, the
        ' editor keeps its old text.
        Using d As New FolderBrowserDialog With {.SelectedPath = PathEditor.Text}
            If d.ShowDialog(Me) = DialogResult.OK Then PathEditor.Text = d.SelectedPath
        End Using
    End Sub

    ''' <summary>Attaches every mdf file of the folder under its file name, with its ldf beside it.</summary>
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim folder = Trim(PathEditor.Text)
        ' An empty or missing folder stops here, before the progress bar or any attach is touched.
        If folder = "" OrElse Not IO.Directory.Exists(folder) Then MsgBox("Chưa chọn thư mục chứa các file mdf") : PathEditor.Focus() : Exit Sub
        ' The files are sorted so they are attached, and listed in the report, in a stable path
        ' order.
        Dim mdfs = IO.Directory.GetFiles(folder, "*.mdf").OrderBy(Function(f) f).ToList()
        If mdfs.Count = 0 Then MsgBox("Thư mục không có file mdf") : Exit Sub
        Dim result As New System.Text.StringBuilder
        ' Maximum is set before Value is reset so that each later step of one stays in range: with
        ' 3 files the label reads 0/3, then 1/3, 2/3 and 3/3.
        ProgressBar.Maximum = mdfs.Count
        ProgressBar.Value = 0
        For Each mdf In mdfs
            Dim name = IO.Path.GetFileNameWithoutExtension(mdf), stem = IO.Path.Combine(folder, name)
            Dim files As New List(Of String) From {mdf}
            ' The "_log.ldf" name is checked before the plain ".ldf", the reverse of the
            ' single-file browse. If neither exists, only the mdf is passed, and Attach then uses
            ' the single-file procedure.
            Dim ldf = {stem & "_log.ldf", stem & ".ldf"}.FirstOrDefault(AddressOf IO.File.Exists)
            If ldf IsNot Nothing Then files.Add(ldf)
            ' A failure is written to the report and the loop goes on, so one bad file does not
            ' stop the others.
            Try
                DatabaseConnectionForm.Attach(ServerComboBox.Text, name, files)
                result.AppendLine(name & ": đã gắn")
            Catch ex As Exception
                result.AppendLine(name & ": " & ex.Message)
            End Try
            ' The bar advances after both success and failure, so it ends at Maximum.
            ProgressBar.Value += 1
        Next
        ShowText(Me, Text, result.ToString())
    End Sub

    Private Sub ProgressBar_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The loop runs on the UI thread without yielding, so these Refresh calls are what repaint
        ' the label and bar while it runs.
        ProgressLabel.Text = ProgressBar.Value & "/" & ProgressBar.Maximum
        ProgressLabel.Refresh()
        ProgressBar.Refresh()
    End Sub

    Private Sub ExtraButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

End Class
