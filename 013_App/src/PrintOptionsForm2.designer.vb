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
