Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridAppearanceForm
    Inherits DevExpress.XtraEditors.XtraForm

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

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ColorGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SourceTableNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceTableLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewGridLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FocusRowBackColor2 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents FocusRowBackColor1 As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GridTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents GridBackColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents HeaderTextColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents HeaderBackColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents ColorCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FocusRowFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FocusRowSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowHeightEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderFontSizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderFontLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderFontSizeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderSampleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RowHeightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupColumnCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DefaultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalCheck As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container() : DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(components)
        TitleLabel = New LabelControl() : FormNameLabel = New LabelControl() : FormNameEdit = New TextEdit() : GridNameLabel = New LabelControl() : GridNameEdit = New TextEdit()
        SourceTableLabel = New LabelControl() : SourceTableNameEdit = New TextEdit() : ColorGroup = New GroupControl() : ColorCaptionLabel = New LabelControl()
        HeaderSampleLabel = New LabelControl() : HeaderBackColor = New ColorEdit() : HeaderTextColor = New ColorEdit() : HeaderFontLabel = New LabelControl() : HeaderFontSizeLabel = New LabelControl() : HeaderFontSizeEdit = New TextEdit()
        GridSampleLabel = New LabelControl() : GridBackColor = New ColorEdit() : GridTextColor = New ColorEdit() : GridFontLabel = New LabelControl() : GridFontSizeLabel = New LabelControl() : GridFontSizeEdit = New TextEdit()
        FocusRowSampleLabel = New LabelControl() : FocusRowBackColor1 = New ColorEdit() : FocusRowBackColor2 = New ColorEdit() : FocusRowTextColor = New ColorEdit() : FocusRowFontLabel = New LabelControl() : FocusRowFontSizeLabel = New LabelControl() : FocusRowFontSizeEdit = New TextEdit()
        RowHeightLabel = New LabelControl() : RowHeightEdit = New TextEdit() : PreviewGroup = New GroupControl() : PreviewHeaderLabel = New LabelControl() : PreviewGridLabel = New LabelControl() : PreviewRowLabel = New LabelControl()
        OptionsGroup = New GroupControl() : FilterCheck = New CheckEdit() : GroupColumnCheck = New CheckEdit() : TotalCheck = New CheckEdit() : DefaultCheck = New CheckEdit()
        SaveButton = New SimpleButton() : CloseButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 400, 22)
        TitleLabel.Text = "MÀU VÀ CỠ CHỮ CỦA LƯỚI"
        TitleLabel.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        FormNameLabel.Bounds = New Rectangle(12, 40, 60, 18) : FormNameLabel.Text = "Màn hình"
        FormNameEdit.Bounds = New Rectangle(75, 37, 130, 21) : FormNameEdit.ReadOnly = True
        GridNameLabel.Bounds = New Rectangle(212, 40, 40, 18) : GridNameLabel.Text = "Lưới"
        GridNameEdit.Bounds = New Rectangle(255, 37, 110, 21) : GridNameEdit.ReadOnly = True
        SourceTableLabel.Bounds = New Rectangle(372, 40, 40, 18) : SourceTableLabel.Text = "Bảng"
        SourceTableNameEdit.Bounds = New Rectangle(415, 37, 110, 21) : SourceTableNameEdit.ReadOnly = True
        ColorGroup.Bounds = New Rectangle(12, 66, 513, 150)
        ColorGroup.Text = "Màu nền / màu chữ / cỡ chữ"
        ColorGroup.Controls.AddRange(New Control() {ColorCaptionLabel, HeaderSampleLabel, HeaderBackColor, HeaderTextColor, HeaderFontLabel, HeaderFontSizeLabel, HeaderFontSizeEdit,
            GridSampleLabel, GridBackColor, GridTextColor, GridFontLabel, GridFontSizeLabel, GridFontSizeEdit, FocusRowSampleLabel, FocusRowBackColor1, FocusRowBackColor2, FocusRowTextColor,
            FocusRowFontLabel, FocusRowFontSizeLabel, FocusRowFontSizeEdit, RowHeightLabel, RowHeightEdit})
        ColorCaptionLabel.Bounds = New Rectangle(100, 22, 400, 18) : ColorCaptionLabel.Text = "Nền             Nền 2            Chữ"
        HeaderSampleLabel.Bounds = New Rectangle(10, 46, 85, 18) : HeaderSampleLabel.Text = "Tiêu đề cột"
        HeaderBackColor.Bounds = New Rectangle(100, 43, 60, 22) : HeaderTextColor.Bounds = New Rectangle(236, 43, 60, 22)
        HeaderFontLabel.Bounds = New Rectangle(310, 46, 50, 18) : HeaderFontLabel.Text = "Cỡ chữ"
        HeaderFontSizeEdit.Bounds = New Rectangle(365, 43, 40, 21) : HeaderFontSizeLabel.Bounds = New Rectangle(410, 46, 30, 18) : HeaderFontSizeLabel.Text = "pt"
        GridSampleLabel.Bounds = New Rectangle(10, 72, 85, 18) : GridSampleLabel.Text = "Dòng"
        GridBackColor.Bounds = New Rectangle(100, 69, 60, 22) : GridTextColor.Bounds = New Rectangle(236, 69, 60, 22)
        GridFontLabel.Bounds = New Rectangle(310, 72, 50, 18) : GridFontLabel.Text = "Cỡ chữ"
        GridFontSizeEdit.Bounds = New Rectangle(365, 69, 40, 21) : GridFontSizeLabel.Bounds = New Rectangle(410, 72, 30, 18) : GridFontSizeLabel.Text = "pt"
        FocusRowSampleLabel.Bounds = New Rectangle(10, 98, 85, 18) : FocusRowSampleLabel.Text = "Dòng chọn"
        FocusRowBackColor1.Bounds = New Rectangle(100, 95, 60, 22) : FocusRowBackColor2.Bounds = New Rectangle(168, 95, 60, 22) : FocusRowTextColor.Bounds = New Rectangle(236, 95, 60, 22)
        FocusRowFontLabel.Bounds = New Rectangle(310, 98, 50, 18) : FocusRowFontLabel.Text = "Cỡ chữ"
        FocusRowFontSizeEdit.Bounds = New Rectangle(365, 95, 40, 21) : FocusRowFontSizeLabel.Bounds = New Rectangle(410, 98, 30, 18) : FocusRowFontSizeLabel.Text = "pt"
        RowHeightLabel.Bounds = New Rectangle(10, 124, 85, 18) : RowHeightLabel.Text = "Chiều cao dòng"
        RowHeightEdit.Bounds = New Rectangle(100, 121, 60, 21)
        PreviewGroup.Bounds = New Rectangle(12, 222, 250, 90)
        PreviewGroup.Text = "Xem trước"
        PreviewGroup.Controls.AddRange(New Control() {PreviewHeaderLabel, PreviewGridLabel, PreviewRowLabel})
        For Each p In {PreviewHeaderLabel, PreviewGridLabel, PreviewRowLabel}
            p.AutoSize = False
        Next
        PreviewHeaderLabel.Bounds = New Rectangle(8, 20, 234, 20) : PreviewHeaderLabel.Text = "Tiêu đề cột"
        PreviewGridLabel.Bounds = New Rectangle(8, 42, 234, 20) : PreviewGridLabel.Text = "Dòng dữ liệu"
        PreviewRowLabel.Bounds = New Rectangle(8, 64, 234, 20) : PreviewRowLabel.Text = "Dòng đang chọn"
        OptionsGroup.Bounds = New Rectangle(270, 222, 255, 90)
        OptionsGroup.Text = "Tùy chọn"
        OptionsGroup.Controls.AddRange(New Control() {FilterCheck, GroupColumnCheck, TotalCheck, DefaultCheck})
        FilterCheck.Bounds = New Rectangle(8, 20, 120, 20) : FilterCheck.Text = "Dòng lọc"
        GroupColumnCheck.Bounds = New Rectangle(130, 20, 120, 20) : GroupColumnCheck.Text = "Nhóm theo cột"
        TotalCheck.Bounds = New Rectangle(8, 42, 120, 20) : TotalCheck.Text = "Dòng tổng"
        DefaultCheck.Bounds = New Rectangle(8, 64, 240, 20) : DefaultCheck.Text = "Dùng màu mặc định"
        SaveButton.Bounds = New Rectangle(355, 320, 80, 26) : SaveButton.Text = "Áp dụng"
        CloseButton.Bounds = New Rectangle(445, 320, 80, 26) : CloseButton.Text = "Thoát"
        ClientSize = New Size(537, 356)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Màu của lưới"
        Controls.AddRange(New Control() {TitleLabel, FormNameLabel, FormNameEdit, GridNameLabel, GridNameEdit, SourceTableLabel, SourceTableNameEdit, ColorGroup, PreviewGroup, OptionsGroup, SaveButton, CloseButton})
        Name = "GridAppearanceForm"
        ResumeLayout(False)
    End Sub
End Class
