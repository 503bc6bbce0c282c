<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class VatReportForm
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
    Friend WithEvents ReportGroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportExcelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lbl_GhiChuVao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteInLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents NoteInView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txtghichu_R As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents NoteOutView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtensionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents InInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UpdateHtkkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OutInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtensionReasonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExtensionReasonCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExtensionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountOutCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountInCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodRadioGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptUseExcel2003 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GtgtLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_PP_GTGT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutTaxAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutTaxAccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OutTaxAccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InTaxAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InTaxAccountLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents InTaxAccountView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InTaxCheck As DevExpress.XtraEditors.CheckEdit
End Class
