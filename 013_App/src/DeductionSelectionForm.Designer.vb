<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeductionSelectionForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelCostCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelCostAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextCostDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonLoadCostDeductions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextRevenueDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelRevenueCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonLoadRevenueDeductions As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonPickCostAccount As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextCostAccountDeduction As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCostAccount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckCompanyCost As DevExpress.XtraEditors.CheckEdit
End Class
