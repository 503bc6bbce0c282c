<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherEntryForm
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

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VoucherCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OtherDetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OtherDetailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Date632Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Date632Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalDddkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalDddkEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk627Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk627Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk623Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk623Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk622Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk622Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk621Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DddkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk621Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueUsdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueVndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueUsdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpeningAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DueDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HiddenContractNoEdit As DevExpress.XtraEditors.TextEdit
End Class
