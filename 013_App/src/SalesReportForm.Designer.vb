<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ToDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FromDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtDenNgay As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PrintTemplateOptions As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents CustomerLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Lbl_so_hopdong As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ListAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbl_dstk_doanhthu As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RevenueListCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents VoucherCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProductGroupLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RegionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OutletLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DmcoLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SalesRepLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GenericLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SortTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RegionCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents SalesRepCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents VoucherCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_So_hopdong As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CustomerCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents Cbo_nhom_hh As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents DmcoCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents OutletCombo As Infragistics.Win.UltraWinGrid.UltraCombo
End Class
