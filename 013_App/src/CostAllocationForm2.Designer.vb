<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CostAllocationForm2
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

    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SeventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RawMaterialCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContinueButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CostGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessingCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MtcCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LaborCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalCostEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipProcessingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipMtcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WipRawMaterialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NinthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EleventhLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherMonthEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FourteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TwelfthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CumulativeTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeProcessingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeMtcEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeLaborEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CumulativeRawMaterialEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FifteenthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProcessingMonthCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LoadDataButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents VoucherCodeView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
