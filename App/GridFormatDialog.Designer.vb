Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridFormatDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents DimensionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents WidthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FormatEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FormatLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents WidthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RowHeightEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents FontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents RowHeightLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FontStyleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ColorGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SampleLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SampleLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CellTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CellBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GridTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents GridBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CellColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents GridColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents HeaderColorLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ColumnTextColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ColumnBackColorEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ColumnSettingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DefaultSettingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UseDefaultCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents HeaderFontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ActiveCellFontLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ActiveCellFontSizeEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents HeaderFontLabel As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        HeaderLabel = New Label() : MainGroupBox = New UltraGroupBox() : TitleLabel = New UltraLabel() : TitleEditor = New UltraTextEditor() : FormatLabel = New UltraLabel() : FormatEditor = New UltraTextEditor()
        WidthLabel = New UltraLabel() : WidthEditor = New UltraNumericEditor() : DimensionLabel = New UltraLabel() : RowHeightLabel = New UltraLabel() : RowHeightEditor = New UltraNumericEditor()
        FontStyleLabel = New UltraLabel() : FontSizeEditor = New UltraNumericEditor() : HeaderFontLabel = New UltraLabel() : HeaderFontSizeEditor = New UltraNumericEditor() : ActiveCellFontLabel = New UltraLabel() : ActiveCellFontSizeEditor = New UltraNumericEditor()
        ColorGroupBox = New UltraGroupBox() : ColumnSettingLabel = New UltraLabel() : ColumnTextColorEditor = New UltraComboEditor() : ColumnBackColorEditor = New UltraComboEditor() : SampleLabel7 = New UltraLabel()
        GridColorLabel = New UltraLabel() : GridTextColorEditor = New UltraComboEditor() : GridBackColorEditor = New UltraComboEditor() : SampleLabel8 = New UltraLabel()
        CellColorLabel = New UltraLabel() : CellTextColorEditor = New UltraComboEditor() : CellBackColorEditor = New UltraComboEditor() : SampleLabel9 = New UltraLabel()
        HeaderColorLabel = New UltraLabel() : SampleLabel10 = New UltraLabel() : DefaultSettingLabel = New UltraLabel() : UseDefaultCheckEditor = New UltraCheckEditor() : OkButton = New Button() : ExitButton = New Button()
        SuspendLayout()
        HeaderLabel.Bounds = New Rectangle(12, 8, 420, 22)
        HeaderLabel.Text = "ĐỊNH DẠNG LƯỚI IN"
        HeaderLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        MainGroupBox.Bounds = New Rectangle(12, 34, 420, 130)
        MainGroupBox.Text = "Cột đang chọn và lưới"
        MainGroupBox.Controls.AddRange(New Control() {TitleLabel, TitleEditor, FormatLabel, FormatEditor, WidthLabel, WidthEditor, DimensionLabel, RowHeightLabel, RowHeightEditor, FontStyleLabel, FontSizeEditor, HeaderFontLabel, HeaderFontSizeEditor, ActiveCellFontLabel, ActiveCellFontSizeEditor})
        TitleLabel.Bounds = New Rectangle(10, 22, 70, 18) : TitleLabel.Text = "Tiêu đề cột"
        TitleEditor.Bounds = New Rectangle(85, 19, 320, 21)
        FormatLabel.Bounds = New Rectangle(10, 48, 70, 18) : FormatLabel.Text = "Định dạng"
        FormatEditor.Bounds = New Rectangle(85, 45, 120, 21)
        WidthLabel.Bounds = New Rectangle(215, 48, 60, 18) : WidthLabel.Text = "Độ rộng"
        WidthEditor.Bounds = New Rectangle(280, 45, 60, 21)
        DimensionLabel.Bounds = New Rectangle(345, 48, 60, 18) : DimensionLabel.Text = "điểm ảnh"
        RowHeightLabel.Bounds = New Rectangle(10, 74, 70, 18) : RowHeightLabel.Text = "Cao dòng"
        RowHeightEditor.Bounds = New Rectangle(85, 71, 50, 21)
        FontStyleLabel.Bounds = New Rectangle(145, 74, 80, 18) : FontStyleLabel.Text = "Cỡ chữ lưới"
        FontSizeEditor.Bounds = New Rectangle(230, 71, 50, 21)
        HeaderFontLabel.Bounds = New Rectangle(10, 100, 70, 18) : HeaderFontLabel.Text = "Cỡ tiêu đề"
        HeaderFontSizeEditor.Bounds = New Rectangle(85, 97, 50, 21)
        ActiveCellFontLabel.Bounds = New Rectangle(145, 100, 80, 18) : ActiveCellFontLabel.Text = "Cỡ ô chọn"
        ActiveCellFontSizeEditor.Bounds = New Rectangle(230, 97, 50, 21)
        ColorGroupBox.Bounds = New Rectangle(12, 170, 420, 136)
        ColorGroupBox.Text = "Màu chữ / màu nền"
        ColorGroupBox.Controls.AddRange(New Control() {ColumnSettingLabel, ColumnTextColorEditor, ColumnBackColorEditor, SampleLabel7, GridColorLabel, GridTextColorEditor, GridBackColorEditor, SampleLabel8, CellColorLabel, CellTextColorEditor, CellBackColorEditor, SampleLabel9, HeaderColorLabel, SampleLabel10})
        ColumnSettingLabel.Bounds = New Rectangle(10, 22, 70, 18) : ColumnSettingLabel.Text = "Cột"
        GridColorLabel.Bounds = New Rectangle(10, 48, 70, 18) : GridColorLabel.Text = "Lưới"
        CellColorLabel.Bounds = New Rectangle(10, 74, 70, 18) : CellColorLabel.Text = "Ô chọn"
        HeaderColorLabel.Bounds = New Rectangle(10, 104, 300, 18) : HeaderColorLabel.Text = "Tên màu: Black, White, Red, Blue, Navy, Yellow..."
        Dim y = 19
        For Each row In {New Control() {ColumnTextColorEditor, ColumnBackColorEditor, SampleLabel7}, New Control() {GridTextColorEditor, GridBackColorEditor, SampleLabel8}, New Control() {CellTextColorEditor, CellBackColorEditor, SampleLabel9}}
            row(0).Bounds = New Rectangle(85, y, 110, 21) : row(1).Bounds = New Rectangle(200, y, 110, 21) : row(2).Bounds = New Rectangle(315, y, 95, 21)
            CType(row(0), UltraComboEditor).Items.AddRange(ColorNames) : CType(row(1), UltraComboEditor).Items.AddRange(ColorNames)
            row(2).Text = "Mẫu 123" : y += 26
        Next
        SampleLabel10.Bounds = New Rectangle(315, 104, 95, 18)
        DefaultSettingLabel.Bounds = New Rectangle(12, 316, 120, 18) : DefaultSettingLabel.Text = "Mặc định"
        UseDefaultCheckEditor.Bounds = New Rectangle(135, 314, 140, 20) : UseDefaultCheckEditor.Text = "Dùng định dạng gốc"
        OkButton.Bounds = New Rectangle(262, 312, 80, 26) : OkButton.Text = "Ghi"
        ExitButton.Bounds = New Rectangle(352, 312, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(444, 348)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Định dạng lưới in"
        AcceptButton = OkButton
        Controls.AddRange(New Control() {HeaderLabel, MainGroupBox, ColorGroupBox, DefaultSettingLabel, UseDefaultCheckEditor, OkButton, ExitButton})
        Name = "GridFormatDialog"
        ResumeLayout(False)
    End Sub
End Class
