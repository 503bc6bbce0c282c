Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm2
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

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		TitleLabel = New LabelControl()
		DateGroup = New GroupControl()
		DatabaseListLabel = New LabelControl()
		MonthCombo = New ComboBoxEdit()
		LabelControl8 = New LabelControl()
		FromDateEdit = New TextEdit()
		VoucherDateLabel = New LabelControl()
		ToDateEdit = New TextEdit()
		PrintDateLabel = New LabelControl()
		PrintDateEdit = New TextEdit()
		RangeGroup = New GroupControl()
		OptInTatCa = New RadioGroup()
		AccountLabel = New LabelControl()
		AccountCodeEdit = New TextEdit()
		GroupControl1 = New GroupControl()
		CurrencyRadio = New RadioGroup()
		PrintDateGroup = New GroupControl()
		PrintStyleGroup = New RadioGroup()
		ProgressBar = New ProgressBarControl()
		PrintButton = New SimpleButton()
		ExitButton = New SimpleButton()
		SuspendLayout()
		TitleLabel.Location = New Point(12, 10)
		TitleLabel.Text = "SỔ CHI TIẾT TÀI KHOẢN THEO KHOẢNG"
		TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
		DateGroup.Bounds = New Rectangle(12, 36, 470, 84)
		DateGroup.Text = "Thời gian"
		DateGroup.Controls.AddRange(New Control() {DatabaseListLabel, MonthCombo, LabelControl8, FromDateEdit, VoucherDateLabel, ToDateEdit, PrintDateLabel, PrintDateEdit})
		DatabaseListLabel.Location = New Point(10, 28)
		DatabaseListLabel.Text = "Tháng"
		MonthCombo.Bounds = New Rectangle(70, 25, 60, 20)
		MonthCombo.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
		LabelControl8.Location = New Point(145, 28)
		LabelControl8.Text = "Từ ngày"
		FromDateEdit.Bounds = New Rectangle(200, 25, 90, 20)
		VoucherDateLabel.Location = New Point(305, 28)
		VoucherDateLabel.Text = "Đến ngày"
		ToDateEdit.Bounds = New Rectangle(365, 25, 90, 20)
		PrintDateLabel.Location = New Point(10, 56)
		PrintDateLabel.Text = "Ngày in"
		PrintDateEdit.Bounds = New Rectangle(70, 53, 90, 20)
		RangeGroup.Bounds = New Rectangle(12, 126, 470, 56)
		RangeGroup.Text = "Phạm vi"
		RangeGroup.Controls.AddRange(New Control() {OptInTatCa, AccountLabel, AccountCodeEdit})
		OptInTatCa.Bounds = New Rectangle(8, 22, 220, 24)
		OptInTatCa.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tài khoản"), New RadioGroupItem(1, "Tất cả")})
		AccountLabel.Location = New Point(240, 28)
		AccountLabel.Text = "Mã tài khoản"
		AccountCodeEdit.Bounds = New Rectangle(320, 25, 135, 20)
		GroupControl1.Bounds = New Rectangle(12, 188, 230, 56)
		GroupControl1.Text = "Loại tiền"
		GroupControl1.Controls.Add(CurrencyRadio)
		CurrencyRadio.Bounds = New Rectangle(8, 22, 214, 24)
		CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
		PrintDateGroup.Bounds = New Rectangle(252, 188, 230, 56)
		PrintDateGroup.Text = "Kiểu in"
		PrintDateGroup.Controls.Add(PrintStyleGroup)
		PrintStyleGroup.Bounds = New Rectangle(8, 22, 214, 24)
		PrintStyleGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Chi tiết"), New RadioGroupItem(1, "Tổng hợp")})
		ProgressBar.Bounds = New Rectangle(12, 252, 470, 14)
		PrintButton.Bounds = New Rectangle(312, 274, 80, 26)
		PrintButton.Text = "In"
		ExitButton.Bounds = New Rectangle(402, 274, 80, 26)
		ExitButton.Text = "Thoát"
		ClientSize = New Size(494, 312)
		KeyPreview = True
		StartPosition = FormStartPosition.CenterScreen
		Text = "Sổ chi tiết tài khoản theo khoảng"
		Controls.AddRange(New Control() {TitleLabel, DateGroup, RangeGroup, GroupControl1, PrintDateGroup, ProgressBar, PrintButton, ExitButton})
		Name = "PrintOptionsForm2"
		ResumeLayout(False)
		PerformLayout()
	End Sub


	Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents PrintDateGroup As DevExpress.XtraEditors.GroupControl
	Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
	Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
	Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
	Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents RangeGroup As DevExpress.XtraEditors.GroupControl
	Friend WithEvents OptInTatCa As DevExpress.XtraEditors.RadioGroup
	Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
	Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
	Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
