<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherPrintForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents HeaderGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As Global.DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As Global.DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents TemplateOptions As Global.DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ActionGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As Global.DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As Global.DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Matk As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PartnerCodeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents PartnerCodeEdit As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerCodeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherTypeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherTypeEdit As Global.DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherTypeView As Global.DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsGroup As Global.DevExpress.XtraEditors.GroupControl
    Friend WithEvents SingleOrMultiOptions As Global.DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyLabel As Global.DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrencyTypeCombo As Global.DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ContributionEdit As Global.DevExpress.XtraEditors.TextEdit
End Class
