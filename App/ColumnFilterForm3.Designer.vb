<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColumnFilterForm3
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TableLabel = New DevExpress.XtraEditors.LabelControl() : TableNameLabel = New DevExpress.XtraEditors.LabelControl() : MainGroup = New DevExpress.XtraEditors.GroupControl()
        LocationText = New DevExpress.XtraEditors.TextEdit() : ColumnLabel = New DevExpress.XtraEditors.LabelControl() : ColumnTextLabel = New DevExpress.XtraEditors.LabelControl()
        SecondGroup = New DevExpress.XtraEditors.GroupControl() : ValueText1 = New DevExpress.XtraEditors.TextEdit() : DenLabel = New DevExpress.XtraEditors.LabelControl()
        ValueText2 = New DevExpress.XtraEditors.TextEdit() : ConditionOption = New DevExpress.XtraEditors.RadioGroup() : CacheList = New DevExpress.XtraEditors.ListBoxControl()
        SuspendLayout()
        TableLabel.Location = New Point(12, 10) : TableLabel.Text = "Bảng:" : TableNameLabel.Location = New Point(60, 10)
        MainGroup.Bounds = New Rectangle(12, 30, 360, 52) : MainGroup.Text = "Vị trí cột"
        LocationText.Bounds = New Rectangle(8, 24, 60, 20) : ColumnLabel.Location = New Point(80, 27) : ColumnLabel.Text = "Cột:" : ColumnTextLabel.Location = New Point(110, 27)
        MainGroup.Controls.AddRange(New Control() {LocationText, ColumnLabel, ColumnTextLabel})
        SecondGroup.Bounds = New Rectangle(12, 86, 360, 210) : SecondGroup.Text = "Giá trị (nhấn đúp để chọn trong danh sách)"
        ValueText1.Bounds = New Rectangle(8, 24, 150, 20) : DenLabel.Location = New Point(166, 27) : DenLabel.Text = "đến" : ValueText2.Bounds = New Rectangle(200, 24, 150, 20)
        ConditionOption.Bounds = New Rectangle(8, 48, 342, 26)
        ConditionOption.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Trong khoảng"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Ngoài khoảng")})
        CacheList.Bounds = New Rectangle(8, 78, 342, 124)
        SecondGroup.Controls.AddRange(New Control() {ValueText1, DenLabel, ValueText2, ConditionOption, CacheList})
        ClientSize = New Size(384, 304)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Lọc theo vị trí"
        Controls.AddRange(New Control() {TableLabel, TableNameLabel, MainGroup, SecondGroup})
        Name = "ColumnFilterForm3"
        ResumeLayout(False)
    End Sub

	Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
	Friend WithEvents LocationText As DevExpress.XtraEditors.TextEdit
	Friend WithEvents ValueText2 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents DenLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents ValueText1 As DevExpress.XtraEditors.TextEdit
	Friend WithEvents CacheList As DevExpress.XtraEditors.ListBoxControl
	Friend WithEvents ColumnLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents TableNameLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents TableLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents ConditionOption As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents ColumnTextLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
#End Region
End Class
