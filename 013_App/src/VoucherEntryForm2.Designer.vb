<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VoucherEntryForm2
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

    Friend WithEvents DebitAccountLookup1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebitAccountView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AmountInWordsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountLookup1 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CreditAccountView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TxtTienhang1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountRate1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountRateLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountAmount1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountAmountLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GoodsAfterDiscount1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatRate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatRateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalTax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrandTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GrandTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DescriptionEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DescriptionEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GoodsAfterDiscountEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GoodsAfterDiscountLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountAmountEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountRateEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GoodsAmountEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GoodsAmountLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountLabel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CreditAccountLookup2 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents CreditAccountView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DebitAccountLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DebitAccountLookup2 As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents DebitAccountView2 As DevExpress.XtraGrid.Views.Grid.GridView
End Class
