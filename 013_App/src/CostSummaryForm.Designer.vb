<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostSummaryForm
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

    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents InAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AllMadmcoOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllYtcpOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllTkOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_In_all_Congtrinh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MadmcoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MadmcoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MadmcoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_maytcpno As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaytcpnoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents MaytcpnoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TknoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TknoLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TknoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ToMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromMonthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessSummaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SxcLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_MTC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NcLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_NVL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DodangTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangSxcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangMtcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangNcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DodangNvlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeTotalText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeSxcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeMtcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeNcText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeNvlText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProjectNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
End Class
