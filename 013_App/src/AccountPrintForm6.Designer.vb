<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm6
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

    Friend WithEvents GroupPeriod As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelPeriod As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupOptions As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupReportFormat As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ReportFormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupPrintStyle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleOption As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OffsetCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OffsetCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents OffsetCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupAccountList As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccountListBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IncludeSubAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAccountTreeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GroupCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GroupCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ProjectCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraCheck As DevExpress.XtraEditors.CheckEdit
End Class
