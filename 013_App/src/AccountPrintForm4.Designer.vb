<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountPrintForm4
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

    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChooseAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DebitOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OffsetProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintByListCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintJointOffsetCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAccountBalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintBalanceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents CurrencyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PartnerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madtpn As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PartnerLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContractLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractLookupView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
