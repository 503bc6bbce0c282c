Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Public NotInheritable Partial Class CacheCleanupDialog
    ''' <summary>
    ''' These start as Nothing; the constructor never creates them.
    ''' </summary>
    Dim cnn As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Rebuilt by ListCache on each change of source and after each deletion run; the two lists are
    ''' filled from it, but moving items between them leaves it unchanged.
    ''' </summary>
    Dim FileField As List(Of String)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf CacheCleanupDialog_Load
        ' Load fills the lists when the form opens, and FormClosed disposes cnn if it was ever
        ' set.
        AddHandler Me.FormClosed, AddressOf CacheCleanupDialog_FormClosed
        ' These run after InitializeComponent because the controls are Nothing until it creates
        ' them, and AddHandler would then throw.
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler RightList.KeyDown, AddressOf RightList_KeyDown
        AddHandler LeftList.KeyDown, AddressOf LeftList_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub


    Private Sub CacheCleanupDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Index 0 makes the workbook folder the starting source, and ListCache is also called
        ' directly so the lists are filled at load.
        CacheOptions.CheckedIndex = 0
        ListCache(Me, e)
    End Sub

    ''' <summary>The cache: the workbooks the program wrote (ExcelFolder), or the database's work tables (tmp..., ..._BACKUP).</summary>
    Private Sub ListCache(ByVal sender As Object, ByVal e As EventArgs) Handles CacheOptions.ValueChanged
        ' Index 0 takes the bare file names in ExcelFolder, sorted, and gives an empty list if the
        ' folder is missing. Any other index uses the first column of each row: user tables named
        ' tmp... or ending in the seven characters _BACKUP.
        FileField = If(CacheOptions.CheckedIndex = 0,
            If(IO.Directory.Exists(ExcelFolder), IO.Directory.GetFiles(ExcelFolder).Select(AddressOf IO.Path.GetFileName).OrderBy(Function(x) x).ToList(), New List(Of String)),
            AccQuery("SELECT name FROM sysobjects WHERE xtype = 'U' AND (name LIKE 'tmp%' OR RIGHT(name, 7) = '_BACKUP') ORDER BY name", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList())
        ' Clearing both lists drops marks made for the previous source, so every item starts
        ' unmarked on the left.
        LeftList.Items.Clear() : RightList.Items.Clear()
        LeftList.Items.AddRange(FileField.Cast(Of Object)().ToArray())
        StatusLabel.Text = FileField.Count & " mục trong bộ đệm."
    End Sub

    Private Sub CacheCleanupDialog_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If cnn IsNot Nothing Then cnn.Dispose()
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        ProgressBar.Value = 0
    End Sub

    Private Sub LeftList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter moves the selected item to the right list, marking it for deletion. It is added
        ' before being removed because removing it first would change SelectedItem.
        If e.KeyCode = Keys.Enter AndAlso LeftList.SelectedItem IsNot Nothing Then RightList.Items.Add(LeftList.SelectedItem) : LeftList.Items.Remove(LeftList.SelectedItem)
    End Sub

    Private Sub RightList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter on the right list returns the item to the left list, unmarking it.
        If e.KeyCode = Keys.Enter AndAlso RightList.SelectedItem IsNot Nothing Then LeftList.Items.Add(RightList.SelectedItem) : RightList.Items.Remove(RightList.SelectedItem)
    End Sub

    ''' <summary>Deletes what was moved to the right list; nothing there is refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If RightList.Items.Count = 0 Then MsgBox("Chưa chọn mục cần xóa.", MsgBoxStyle.Exclamation) : Return
        ' The maximum equals the item count, so four items give a maximum of 4, and each deletion
        ' adds one.
        ProgressBar.Maximum = RightList.Items.Count : ProgressBar.Value = 0
        For Each item As String In RightList.Items.Cast(Of String)().ToList()
            ' The source index is read for each item. A table name is bracket-quoted with each ]
            ' doubled, so a]b becomes [a]]b].
            If CacheOptions.CheckedIndex = 0 Then IO.File.Delete(IO.Path.Combine(ExcelFolder, item)) Else AccExec("DROP TABLE [" & item.Replace("]", "]]") & "]")
            ProgressBar.Value += 1
        Next
        ' Relisting shows what remains, empties the right list and rewrites StatusLabel, so the
        ' deleted count is put in front of the new text.
        ListCache(Me, e)
        StatusLabel.Text = "Đã xóa " & ProgressBar.Value & " mục; " & StatusLabel.Text
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Closing raises FormClosed, which disposes cnn.
        Close()
    End Sub
End Class
