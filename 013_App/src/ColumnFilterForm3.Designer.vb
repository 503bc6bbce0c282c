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
