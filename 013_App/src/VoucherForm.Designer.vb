<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents VendorNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VendorNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherIdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents VoucherIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents VoucherNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VoucherTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VoucherTypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AccountingButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReceiptTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ReturnTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReturnTypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReturnHdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReturnHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UpdateQuantityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceNumberLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents InvoiceNumberLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DatabaseCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CustomerCodeLookup As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CustomerCodeLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebitAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NoInvoiceCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoProcessCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SerialInvoiceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AutoPostReceiptCheck As DevExpress.XtraEditors.CheckEdit
End Class
