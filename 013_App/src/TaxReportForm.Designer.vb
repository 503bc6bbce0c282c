Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxReportForm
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

    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxRateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TaxRateLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TaxRateGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DateRangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TaxIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DiscountIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Opt_GopTheoSohd As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AddressIncludedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
End Class
