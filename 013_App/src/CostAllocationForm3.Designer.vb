<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm3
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

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SummaryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CopyAllocationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListCostsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbl_thang As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AllocationOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProjectTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProjectGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProjectGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lstChiPhi As DevExpress.XtraGrid.GridControl
    Friend WithEvents CostGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ProcessRateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid_bravalia_sau_pb As DevExpress.XtraGrid.GridControl
    Friend WithEvents AfterAllocationGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveToAssetsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProcessAllocationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CostModeOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
