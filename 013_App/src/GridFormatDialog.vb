Partial Public Class GridFormatDialog

    Public Sub New()
        InitializeComponent()
        ' These must follow InitializeComponent, which creates the editors; attached earlier, the
        ' fields would still be Nothing.
        AddHandler Me.Load, AddressOf GridFormatDialog_Load
        AddHandler Me.KeyDown, AddressOf GridFormatDialog_KeyDown
        AddHandler CellTextColorEditor.ValueChanged, AddressOf CellTextColorEditor_ValueChanged
        AddHandler CellBackColorEditor.ValueChanged, AddressOf CellBackColorEditor_ValueChanged
        AddHandler GridTextColorEditor.ValueChanged, AddressOf GridTextColorEditor_ValueChanged
        AddHandler GridBackColorEditor.ValueChanged, AddressOf GridBackColorEditor_ValueChanged
        AddHandler ColumnTextColorEditor.ValueChanged, AddressOf ColumnTextColorEditor_ValueChanged
        AddHandler ColumnBackColorEditor.ValueChanged, AddressOf ColumnBackColorEditor_ValueChanged
        AddHandler UseDefaultCheckEditor.CheckedChanged, AddressOf UseDefaultCheckEditor_CheckedChanged
    End Sub

    Private Sub ExitButton_Click(sender As Object, e As EventArgs) Handles ExitButton.Click
        ' Closes the dialog without saving, and the disposed form cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click

        ' OK saves the settings but does not close the dialog here.
        GhiRegistry_BaoCaoChiTieuKinhDoanhTheoThang()

    End Sub

End Class
