Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports System.Collections.Generic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartnerEditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel() : DetailsGroupBox = New UltraGroupBox() : PartnerCodeLabel = New UltraLabel()
        PartnerCodeEditor = New UltraTextEditor() : GroupCodeLabel = New Label() : GroupCodeCombo = New UltraCombo() : PartnerNameLabel = New UltraLabel()
        TxtTendtpn = New UltraTextEditor() : GroupNameLabel = New Label() : TxtTenNhom = New UltraTextEditor() : TaxCodeLabel = New UltraLabel()
        TaxCodeEditor = New UltraTextEditor() : PhoneLabel = New UltraLabel() : PhoneEditor = New UltraTextEditor() : AddressLabel = New UltraLabel()
        AddressEditor = New UltraTextEditor() : lblDiachi_GH = New Label() : DeliveryAddressEditor = New UltraTextEditor() : ContactLabel = New Label()
        ContactEditor = New UltraTextEditor() : DiscountLabel = New Label() : TxtPT_CK = New UltraNumericEditor() : NotesEditor = New UltraTextEditor()
        BankGroupBox = New UltraGroupBox() : BankNameLabel = New Label() : BankNameEditor = New UltraTextEditor() : BankAccountLabel = New Label()
        BankAccountEditor = New UltraTextEditor() : ReferenceCodeLabel = New Label() : ReferenceCodeEditor = New UltraTextEditor()
        AccountHolderLabel = New Label() : AccountHolderEditor = New UltraTextEditor() : AddButton = New UltraButton() : CmdThoat = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 400, 22) : TitleLabel.Text = "THÊM ĐỐI TƯỢNG CÔNG NỢ" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        DetailsGroupBox.Bounds = New Rectangle(10, 34, 540, 230) : DetailsGroupBox.Text = "Thông tin"
        DetailsGroupBox.Controls.AddRange(New Control() {PartnerCodeLabel, PartnerCodeEditor, GroupCodeLabel, GroupCodeCombo, PartnerNameLabel, TxtTendtpn, GroupNameLabel, TxtTenNhom, TaxCodeLabel, TaxCodeEditor, PhoneLabel, PhoneEditor, AddressLabel, AddressEditor, lblDiachi_GH, DeliveryAddressEditor, ContactLabel, ContactEditor, DiscountLabel, TxtPT_CK, NotesEditor})
        PartnerCodeLabel.Bounds = New Rectangle(12, 25, 110, 18) : PartnerCodeLabel.Text = "Mã đối tượng"
        PartnerCodeEditor.Bounds = New Rectangle(125, 22, 120, 20)
        GroupCodeLabel.Bounds = New Rectangle(260, 25, 60, 18) : GroupCodeLabel.Text = "Mã nhóm"
        GroupCodeCombo.Bounds = New Rectangle(325, 22, 100, 20)
        PartnerNameLabel.Bounds = New Rectangle(12, 50, 110, 18) : PartnerNameLabel.Text = "Tên đối tượng"
        TxtTendtpn.Bounds = New Rectangle(125, 47, 400, 20)
        GroupNameLabel.Bounds = New Rectangle(12, 75, 110, 18) : GroupNameLabel.Text = "Tên nhóm"
        TxtTenNhom.Bounds = New Rectangle(125, 72, 400, 20)
        TaxCodeLabel.Bounds = New Rectangle(12, 100, 110, 18) : TaxCodeLabel.Text = "Mã số thuế"
        TaxCodeEditor.Bounds = New Rectangle(125, 97, 150, 20)
        PhoneLabel.Bounds = New Rectangle(290, 100, 70, 18) : PhoneLabel.Text = "Điện thoại"
        PhoneEditor.Bounds = New Rectangle(365, 97, 160, 20)
        AddressLabel.Bounds = New Rectangle(12, 125, 110, 18) : AddressLabel.Text = "Địa chỉ"
        AddressEditor.Bounds = New Rectangle(125, 122, 400, 20)
        lblDiachi_GH.Bounds = New Rectangle(12, 150, 110, 18) : lblDiachi_GH.Text = "Địa chỉ giao hàng"
        DeliveryAddressEditor.Bounds = New Rectangle(125, 147, 400, 20)
        ContactLabel.Bounds = New Rectangle(12, 175, 110, 18) : ContactLabel.Text = "Người liên hệ"
        ContactEditor.Bounds = New Rectangle(125, 172, 150, 20)
        DiscountLabel.Bounds = New Rectangle(290, 175, 70, 18) : DiscountLabel.Text = "% chiết khấu"
        TxtPT_CK.Bounds = New Rectangle(365, 172, 80, 20)
        NotesEditor.Bounds = New Rectangle(125, 197, 400, 20)
        BankGroupBox.Bounds = New Rectangle(10, 270, 540, 105) : BankGroupBox.Text = "Ngân hàng"
        BankGroupBox.Controls.AddRange(New Control() {BankNameLabel, BankNameEditor, BankAccountLabel, BankAccountEditor, ReferenceCodeLabel, ReferenceCodeEditor, AccountHolderLabel, AccountHolderEditor})
        BankNameLabel.Bounds = New Rectangle(12, 25, 110, 18) : BankNameLabel.Text = "Tên ngân hàng"
        BankNameEditor.Bounds = New Rectangle(125, 22, 400, 20)
        BankAccountLabel.Bounds = New Rectangle(12, 50, 110, 18) : BankAccountLabel.Text = "Số tài khoản"
        BankAccountEditor.Bounds = New Rectangle(125, 47, 150, 20)
        ReferenceCodeLabel.Bounds = New Rectangle(290, 50, 70, 18) : ReferenceCodeLabel.Text = "Mã tham chiếu"
        ReferenceCodeEditor.Bounds = New Rectangle(365, 47, 160, 20)
        AccountHolderLabel.Bounds = New Rectangle(12, 75, 110, 18) : AccountHolderLabel.Text = "Chủ tài khoản"
        AccountHolderEditor.Bounds = New Rectangle(125, 72, 400, 20)
        AddButton.Bounds = New Rectangle(380, 384, 80, 26) : AddButton.Text = "Thêm"
        CmdThoat.Bounds = New Rectangle(470, 384, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(560, 420)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục đối tượng công nợ"
        Controls.AddRange(New Control() {TitleLabel, DetailsGroupBox, BankGroupBox, AddButton, CmdThoat})
        Name = "PartnerEditForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents BankAccountLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceCodeLabel As System.Windows.Forms.Label
    Friend WithEvents AccountHolderLabel As System.Windows.Forms.Label
    Friend WithEvents BankGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDiachi_GH As System.Windows.Forms.Label
    Friend WithEvents PartnerCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PhoneEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TaxCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendtpn As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DeliveryAddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AccountHolderEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ReferenceCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTenNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupNameLabel As System.Windows.Forms.Label
    Friend WithEvents GroupCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ContactEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ContactLabel As System.Windows.Forms.Label
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents NotesEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DetailsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TaxCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PartnerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PartnerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PhoneLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents TxtPT_CK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
