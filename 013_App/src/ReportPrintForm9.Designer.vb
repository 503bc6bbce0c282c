<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportPrintForm9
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

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ColorModeRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesRepCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents VoucherTypeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ContractNoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_nhom_hh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DmcoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents MarketingCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_nv_ban As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DmcoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MarketingLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents VoucherTypeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RevenueAccountEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents RevenueAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CustomerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ContractNoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboThang As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortEditor As DevExpress.XtraEditors.TextEdit
End Class
