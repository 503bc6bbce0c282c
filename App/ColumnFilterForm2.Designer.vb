Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnFilterForm2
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
        TableNameCaption = New LabelControl() : TableNameLabel = New LabelControl() : ColumnNameCaption = New LabelControl() : ColumnNameLabel = New LabelControl()
        FilterGroup = New GroupControl() : LocationEdit = New TextEdit() : MethodList = New ListBoxControl() : ConditionSourceGroup = New RadioGroup()
        ValueGroup = New GroupControl() : FirstValueEdit = New TextEdit() : SecondValueEdit = New TextEdit() : DescriptionLabel = New LabelControl()
        SuspendLayout()
        TableNameCaption.Location = New Point(12, 10) : TableNameCaption.Text = "Bảng:" : TableNameLabel.Location = New Point(60, 10)
        ColumnNameCaption.Location = New Point(12, 30) : ColumnNameCaption.Text = "Cột:" : ColumnNameLabel.Location = New Point(60, 30)
        FilterGroup.Bounds = New Rectangle(12, 50, 360, 150) : FilterGroup.Text = "Vị trí cột, cách lọc"
        LocationEdit.Bounds = New Rectangle(8, 24, 60, 20)
        MethodList.Bounds = New Rectangle(76, 24, 276, 88)
        ConditionSourceGroup.Bounds = New Rectangle(8, 116, 344, 28)
        ConditionSourceGroup.Properties.Items.AddRange(New Controls.RadioGroupItem() {New Controls.RadioGroupItem(0, "Lọc mới"), New Controls.RadioGroupItem(1, "Lọc thêm")})
        FilterGroup.Controls.AddRange(New Control() {LocationEdit, MethodList, ConditionSourceGroup})
        ValueGroup.Bounds = New Rectangle(12, 204, 360, 52) : ValueGroup.Text = "Giá trị (từ - đến)"
        FirstValueEdit.Bounds = New Rectangle(8, 24, 168, 20) : SecondValueEdit.Bounds = New Rectangle(184, 24, 168, 20)
        ValueGroup.Controls.AddRange(New Control() {FirstValueEdit, SecondValueEdit})
        DescriptionLabel.Bounds = New Rectangle(12, 262, 360, 32)
        ClientSize = New Size(384, 300)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lọc dữ liệu theo cột"
        Controls.AddRange(New Control() {TableNameCaption, TableNameLabel, ColumnNameCaption, ColumnNameLabel, FilterGroup, ValueGroup, DescriptionLabel})
        Name = "ColumnFilterForm2"
        ResumeLayout(False)
    End Sub


    Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionSourceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TableNameCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LocationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnNameCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MethodList As DevExpress.XtraEditors.ListBoxControl
End Class
