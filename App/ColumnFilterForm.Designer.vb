<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnFilterForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TableNameLabel = New DevExpress.XtraEditors.LabelControl() : TableNameValueLabel = New DevExpress.XtraEditors.LabelControl() : ColumnTitleLabel = New DevExpress.XtraEditors.LabelControl()
        ColumnNameLabel = New DevExpress.XtraEditors.LabelControl() : ConditionGroup = New DevExpress.XtraEditors.GroupControl() : Lst_KieuLoc = New DevExpress.XtraEditors.ListBoxControl()
        ConditionOptionGroup = New DevExpress.XtraEditors.RadioGroup() : ValueGroup = New DevExpress.XtraEditors.GroupControl() : FilterValueCombo = New DevExpress.XtraEditors.ComboBoxEdit() : FilterInputEdit = New DevExpress.XtraEditors.TextEdit()
        SuspendLayout()
        TableNameLabel.Location = New Point(12, 10) : TableNameLabel.Text = "Bảng:" : TableNameValueLabel.Location = New Point(60, 10)
        ColumnTitleLabel.Location = New Point(12, 30) : ColumnTitleLabel.Text = "Cột:" : ColumnNameLabel.Location = New Point(60, 30)
        ConditionGroup.Bounds = New Rectangle(12, 50, 360, 130) : ConditionGroup.Text = "Cách lọc"
        Lst_KieuLoc.Bounds = New Rectangle(8, 24, 344, 70)
        ConditionOptionGroup.Bounds = New Rectangle(8, 98, 344, 26)
        ConditionOptionGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Lọc mới"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Lọc thêm")})
        ConditionGroup.Controls.AddRange(New Control() {Lst_KieuLoc, ConditionOptionGroup})
        ValueGroup.Bounds = New Rectangle(12, 184, 360, 76) : ValueGroup.Text = "Giá trị, biểu thức lọc"
        FilterValueCombo.Bounds = New Rectangle(8, 24, 344, 20) : FilterInputEdit.Bounds = New Rectangle(8, 48, 344, 20)
        ValueGroup.Controls.AddRange(New Control() {FilterValueCombo, FilterInputEdit})
        ClientSize = New Size(384, 270)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lọc cột"
        Controls.AddRange(New Control() {TableNameLabel, TableNameValueLabel, ColumnTitleLabel, ColumnNameLabel, ConditionGroup, ValueGroup})
        Name = "ColumnFilterForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TableNameValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterInputEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Lst_KieuLoc As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ConditionOptionGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterValueCombo As DevExpress.XtraEditors.ComboBoxEdit
End Class
