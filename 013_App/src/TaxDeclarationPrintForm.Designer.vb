<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class TaxDeclarationPrintForm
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

    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SixGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpToHtkkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CumulativeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrevYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThreeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FourLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeclarationComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UpdateNextYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllDetailsCheck As DevExpress.XtraEditors.CheckEdit
End Class
