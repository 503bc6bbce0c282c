Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        FirstGroup = New GroupControl() : SecondGroup = New GroupControl()
        AmountInWordsLabel = New LabelControl() : DebitAccountLookup1 = New GridLookUpEdit() : DebitAccountView1 = New GridView()
        Label2 = New LabelControl() : CreditAccountLookup1 = New GridLookUpEdit() : CreditAccountView1 = New GridView()
        TotalVndLabel = New LabelControl() : TxtTienhang1 = New TextEdit()
        DiscountRateLabel1 = New LabelControl() : DiscountRate1 = New TextEdit()
        DiscountAmountLabel1 = New LabelControl() : DiscountAmount1 = New TextEdit()
        LabelControl5 = New LabelControl() : GoodsAfterDiscount1 = New TextEdit()
        DescriptionLabel1 = New LabelControl() : DescriptionEdit1 = New TextEdit()
        DebitAccountLabel2 = New LabelControl() : DebitAccountLookup2 = New GridLookUpEdit() : DebitAccountView2 = New GridView()
        CreditAccountLabel1 = New LabelControl() : CreditAccountLookup2 = New GridLookUpEdit() : CreditAccountView2 = New GridView()
        GoodsAmountLabel2 = New LabelControl() : GoodsAmountEdit2 = New TextEdit()
        LabelControl15 = New LabelControl() : DiscountRateEdit2 = New TextEdit()
        LabelControl14 = New LabelControl() : DiscountAmountEdit2 = New TextEdit()
        GoodsAfterDiscountLabel2 = New LabelControl() : GoodsAfterDiscountEdit2 = New TextEdit()
        DescriptionLabel2 = New LabelControl() : DescriptionEdit2 = New TextEdit()
        VatRateLabel = New LabelControl() : VatRate = New TextEdit()
        LabelControl7 = New LabelControl() : TotalTax = New TextEdit()
        GrandTotalLabel = New LabelControl() : GrandTotal = New TextEdit()
        OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        FirstGroup.Bounds = New Rectangle(8, 8, 560, 130) : FirstGroup.Text = "Dòng 1"
        SecondGroup.Bounds = New Rectangle(8, 144, 560, 130) : SecondGroup.Text = "Dòng 2"
        DebitAccountLookup1.Properties.View = DebitAccountView1 : CreditAccountLookup1.Properties.View = CreditAccountView1
        DebitAccountLookup2.Properties.View = DebitAccountView2 : CreditAccountLookup2.Properties.View = CreditAccountView2
        Dim lay = Sub(g As GroupControl, l As Control(), c As Control())
                      Dim caps = {"Tài khoản nợ", "Tài khoản có", "Tiền hàng", "Tỷ lệ chiết khấu (%)", "Tiền chiết khấu", "Tiền hàng sau CK", "Diễn giải"}
                      For i = 0 To 6
                          l(i).Location = New Point(12 + (i Mod 2) * 280, 27 + (i \ 2) * 26) : l(i).Text = caps(i)
                          c(i).Bounds = New Rectangle(130 + (i Mod 2) * 280, 24 + (i \ 2) * 26, If(i = 6, 420, 140), 20)
                      Next
                      g.Controls.AddRange(l.Concat(c).ToArray())
                  End Sub
        lay(FirstGroup, {AmountInWordsLabel, Label2, TotalVndLabel, DiscountRateLabel1, DiscountAmountLabel1, LabelControl5, DescriptionLabel1},
            {DebitAccountLookup1, CreditAccountLookup1, TxtTienhang1, DiscountRate1, DiscountAmount1, GoodsAfterDiscount1, DescriptionEdit1})
        lay(SecondGroup, {DebitAccountLabel2, CreditAccountLabel1, GoodsAmountLabel2, LabelControl15, LabelControl14, GoodsAfterDiscountLabel2, DescriptionLabel2},
            {DebitAccountLookup2, CreditAccountLookup2, GoodsAmountEdit2, DiscountRateEdit2, DiscountAmountEdit2, GoodsAfterDiscountEdit2, DescriptionEdit2})
        VatRateLabel.Location = New Point(20, 287) : VatRateLabel.Text = "Thuế suất GTGT (%)"
        VatRate.Bounds = New Rectangle(138, 284, 60, 20)
        LabelControl7.Location = New Point(215, 287) : LabelControl7.Text = "Tiền thuế"
        TotalTax.Bounds = New Rectangle(275, 284, 100, 20)
        GrandTotalLabel.Location = New Point(390, 287) : GrandTotalLabel.Text = "Tổng cộng"
        GrandTotal.Bounds = New Rectangle(458, 284, 110, 20)
        OkButton.Bounds = New Rectangle(392, 316, 85, 26) : OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(483, 316, 85, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(578, 352)
        Controls.AddRange(New Control() {FirstGroup, SecondGroup, VatRateLabel, VatRate, LabelControl7, TotalTax, GrandTotalLabel, GrandTotal, OkButton, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Name = "VoucherEntryForm2"
        Text = "Tính thuế GTGT hóa đơn"
        ResumeLayout(False)
    End Sub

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
