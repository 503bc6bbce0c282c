<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm5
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

    Friend WithEvents GroupControlHeader As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintOptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents UnitLookUpView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MultiPrintGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MultiPrintRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DebitGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebitOnlyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FormGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintFormRadioGroup As DevExpress.XtraEditors.RadioGroup
End Class
