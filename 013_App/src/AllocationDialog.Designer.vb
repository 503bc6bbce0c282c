<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationDialog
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

    Friend WithEvents ParamsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabel4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PeriodEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation627Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ScopeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation622Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Allocation621Options As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressTaskLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MergeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MergeByAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VerifyValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents CaptionLabel7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VerifyTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VerifyLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CaptionLabel11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ScopeTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeProductionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeCreditEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ScopeLaborEdit As DevExpress.XtraEditors.TextEdit
End Class
