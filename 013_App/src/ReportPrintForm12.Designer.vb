<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm12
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadmLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadmView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ItemCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_MaNhom As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_Intatcatkcn As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChooseAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Grp_ChonCatKyTu As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CharRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToCharEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CharLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromCharEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeGroupEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SymbolLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UseReportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferPrintCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByGroupCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByParentCodeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_InTheoNhom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents RecalculateValueCheck As DevExpress.XtraEditors.CheckEdit
End Class
