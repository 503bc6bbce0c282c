Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodReportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintChoiceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintChoiceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SignatureCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CategoryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents WarehouseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalCheck As DevExpress.XtraEditors.CheckEdit
End Class
