Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Label11 = New Label()
        PreDiscountAmountEditor = New UltraNumericEditor()
        DiscountMethodGroup = New GroupControl()
        DiscountPercentLabel = New Label()
        DiscountPercentEditor = New UltraNumericEditor()
        Label2 = New Label()
        DiscountAmountEditor = New UltraNumericEditor()
        NetAmountLabel = New Label()
        NetAmountEditor = New UltraNumericEditor()
        VatMethodGroup = New GroupControl()
        VatRateLabel = New Label()
        VatRateEditor = New UltraNumericEditor()
        VatAmountLabel = New Label()
        VatAmountEditor = New UltraNumericEditor()
        Label9 = New Label()
        GrandTotalEditor = New UltraNumericEditor()
        OptionsGroupBox = New UltraGroupBox()
        NoteLabel = New UltraLabel()
        ProcessButton = New UltraButton()
        DiscountMethodRadio = New RadioGroup()
        NegativeDisplayRadio = New RadioGroup()
        InvoiceNumberLabel = New Label()
        DebitAccountEditor = New UltraTextEditor()
        CreditAccountLabel = New Label()
        CreditAccountEditor = New UltraTextEditor()
        SuspendLayout()
        Label11.Bounds = New Rectangle(12, 16, 120, 20)
        Label11.Text = "Tiền trước chiết khấu"
        PreDiscountAmountEditor.Bounds = New Rectangle(140, 14, 130, 21)
        DiscountMethodGroup.Bounds = New Rectangle(290, 8, 200, 70)
        DiscountMethodGroup.Text = "Cách tính chiết khấu"
        DiscountPercentLabel.Bounds = New Rectangle(12, 44, 120, 20)
        DiscountPercentLabel.Text = "Chiết khấu (%)"
        DiscountPercentEditor.Bounds = New Rectangle(140, 42, 130, 21)
        Label2.Bounds = New Rectangle(12, 72, 120, 20)
        Label2.Text = "Tiền chiết khấu"
        DiscountAmountEditor.Bounds = New Rectangle(140, 70, 130, 21)
        NetAmountLabel.Bounds = New Rectangle(12, 100, 120, 20)
        NetAmountLabel.Text = "Tiền sau chiết khấu"
        NetAmountEditor.Bounds = New Rectangle(140, 98, 130, 21)
        VatMethodGroup.Bounds = New Rectangle(290, 84, 200, 70)
        VatMethodGroup.Text = "Cách tính thuế"
        VatRateLabel.Bounds = New Rectangle(12, 128, 120, 20)
        VatRateLabel.Text = "Thuế suất (%)"
        VatRateEditor.Bounds = New Rectangle(140, 126, 130, 21)
        VatAmountLabel.Bounds = New Rectangle(12, 156, 120, 20)
        VatAmountLabel.Text = "Tiền thuế GTGT"
        VatAmountEditor.Bounds = New Rectangle(140, 154, 130, 21)
        Label9.Bounds = New Rectangle(12, 184, 120, 20)
        Label9.Text = "Tổng thanh toán"
        GrandTotalEditor.Bounds = New Rectangle(140, 182, 130, 21)
        OptionsGroupBox.Bounds = New Rectangle(12, 212, 478, 56)
        OptionsGroupBox.Text = "Hoá đơn"
        NoteLabel.Bounds = New Rectangle(12, 276, 380, 34)
        NoteLabel.Text = "Nhập số hoá đơn, Enter để lấy tiền hàng; Xử lý ghi chiết khấu và thuế vào hoá đơn."
        ProcessButton.Bounds = New Rectangle(404, 278, 86, 26)
        ProcessButton.Text = "Xử lý"
        DiscountMethodRadio.Bounds = New Rectangle(6, 20, 188, 44)
        DiscountMethodRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Theo tỷ lệ %"), New RadioGroupItem(1, "Theo số tiền")})
        NegativeDisplayRadio.Bounds = New Rectangle(6, 20, 188, 44)
        NegativeDisplayRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Trên tiền sau CK"), New RadioGroupItem(1, "Trên tiền trước CK")})
        InvoiceNumberLabel.Bounds = New Rectangle(10, 24, 80, 20)
        InvoiceNumberLabel.Text = "Số hoá đơn"
        DebitAccountEditor.Bounds = New Rectangle(95, 22, 120, 21)
        CreditAccountLabel.Bounds = New Rectangle(240, 24, 90, 20)
        CreditAccountLabel.Text = "TK có"
        CreditAccountEditor.Bounds = New Rectangle(335, 22, 120, 21)
        DiscountMethodGroup.Controls.AddRange(New Control() {DiscountMethodRadio})
        VatMethodGroup.Controls.AddRange(New Control() {NegativeDisplayRadio})
        OptionsGroupBox.Controls.AddRange(New Control() {InvoiceNumberLabel, DebitAccountEditor, CreditAccountLabel, CreditAccountEditor})
        ClientSize = New Size(502, 318)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chiết khấu, thuế hoá đơn"
        Controls.AddRange(New Control() {Label11, PreDiscountAmountEditor, DiscountMethodGroup, DiscountPercentLabel, DiscountPercentEditor, Label2, DiscountAmountEditor, NetAmountLabel, NetAmountEditor, VatMethodGroup, VatRateLabel, VatRateEditor, VatAmountLabel, VatAmountEditor, Label9, GrandTotalEditor, OptionsGroupBox, NoteLabel, ProcessButton})
        Name = "DiscountForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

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

    Friend WithEvents PreDiscountAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DiscountPercentEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents DiscountPercentLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NetAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NetAmountLabel As System.Windows.Forms.Label
    Friend WithEvents VatRateEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VatRateLabel As System.Windows.Forms.Label
    Friend WithEvents VatAmountEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents VatAmountLabel As System.Windows.Forms.Label
    Friend WithEvents GrandTotalEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProcessButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OptionsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents InvoiceNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CreditAccountLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountMethodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DiscountMethodRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents VatMethodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NegativeDisplayRadio As DevExpress.XtraEditors.RadioGroup
End Class
