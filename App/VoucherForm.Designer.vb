Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        HeaderLabel = New LabelControl() : TabControl = New XtraTabControl() : FirstTabPage = New XtraTabPage() : SecondTabPage = New XtraTabPage()
        MainGroup = New GroupControl() : SecondaryGroup = New GroupControl() : DetailGrid = New GridControl() : DetailGridView = New GridView()
        VoucherIdLabel = New LabelControl() : VoucherIdEdit = New TextEdit() : VoucherNumberLabel = New LabelControl() : VoucherNumberEdit = New TextEdit()
        VoucherDateLabel = New LabelControl() : VoucherDateEdit = New TextEdit() : VoucherTypeLabel = New LabelControl() : VoucherTypeEdit = New TextEdit()
        CustomerCodeLabel = New LabelControl() : CustomerCodeLookup = New GridLookUpEdit() : CustomerCodeLookupView = New GridView() : CustomerNameEdit = New TextEdit()
        VendorNameLabel = New LabelControl() : VendorNameEdit = New TextEdit() : DatabaseListLabel = New LabelControl() : DatabaseCombo = New ComboBoxEdit()
        ReceiptTypeLabel = New LabelControl() : InvoiceNumberLookup = New GridLookUpEdit() : InvoiceNumberLookupView = New GridView()
        InvoiceNumberLabel = New LabelControl() : InvoiceNumberEdit = New TextEdit() : SerialInvoiceEdit = New TextEdit() : InvoiceDateLabel = New LabelControl() : InvoiceDateEdit = New TextEdit()
        DocumentDateLabel = New LabelControl() : PaymentDateEdit = New TextEdit() : PaymentLabel = New LabelControl()
        DebitAccountLabel = New LabelControl() : DebitAccountEdit = New TextEdit() : CreditAccountLabel = New LabelControl() : CreditAccountEdit = New TextEdit()
        DiscountAccountLabel = New LabelControl() : DiscountAccountEdit = New TextEdit() : ReturnTypeLabel = New LabelControl() : ReturnTypeEdit = New TextEdit()
        ReturnHdLabel = New LabelControl() : ReturnHdEdit = New TextEdit() : OptionsLabel = New LabelControl() : NoInvoiceCheck = New CheckEdit() : AutoProcessCheck = New CheckEdit()
        UpdateQuantityCheck = New CheckEdit() : AutoPostReceiptCheck = New CheckEdit() : NoteLabel = New LabelControl()
        ViewButton = New SimpleButton() : AccountingButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        HeaderLabel.Location = New Point(12, 8) : HeaderLabel.Text = "CHỨNG TỪ HÀNG BÁN BỊ TRẢ LẠI" : HeaderLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        TabControl.Bounds = New Rectangle(8, 30, 784, 500) : TabControl.Controls.AddRange(New Control() {FirstTabPage, SecondTabPage})
        FirstTabPage.Text = "Chứng từ" : SecondTabPage.Text = "Tuỳ chọn"
        CustomerCodeLookup.Properties.View = CustomerCodeLookupView : InvoiceNumberLookup.Properties.View = InvoiceNumberLookupView
        MainGroup.Bounds = New Rectangle(6, 6, 764, 138) : MainGroup.Text = "Chứng từ"
        Dim lay = Sub(g As Control, x0 As Integer, items As Object())
                      For i = 0 To items.Length - 1 Step 4
                          Dim l = CType(items(i), Control), c = CType(items(i + 1), Control), k = i \ 4
                          l.Location = New Point(x0 + (k Mod 2) * 370, 27 + (k \ 2) * 26) : l.Text = CStr(items(i + 2))
                          c.Bounds = New Rectangle(x0 + 110 + (k Mod 2) * 370, 24 + (k \ 2) * 26, CInt(items(i + 3)), 20)
                          g.Controls.AddRange({l, c})
                      Next
                  End Sub
        lay(MainGroup, 10, {VoucherIdLabel, VoucherIdEdit, "Mã chứng từ", 60, VoucherNumberLabel, VoucherNumberEdit, "Số chứng từ", 130, VoucherDateLabel, VoucherDateEdit, "Ngày (dd/MM/yyyy)", 90,
            VoucherTypeLabel, VoucherTypeEdit, "Loại chứng từ", 240, CustomerCodeLabel, CustomerCodeLookup, "Khách hàng", 90, VendorNameLabel, VendorNameEdit, "Người trả hàng", 240,
            ReceiptTypeLabel, InvoiceNumberLookup, "Theo chứng từ bán", 130, DatabaseListLabel, DatabaseCombo, "Dữ liệu", 240})
        CustomerNameEdit.Bounds = New Rectangle(214, 76, 146, 20) : MainGroup.Controls.Add(CustomerNameEdit)
        SecondaryGroup.Bounds = New Rectangle(6, 148, 764, 60) : SecondaryGroup.Text = "Hoá đơn bán"
        lay(SecondaryGroup, 10, {InvoiceNumberLabel, InvoiceNumberEdit, "Số / ký hiệu HĐ", 90, InvoiceDateLabel, InvoiceDateEdit, "Ngày hoá đơn", 90})
        SerialInvoiceEdit.Bounds = New Rectangle(214, 24, 70, 20) : DocumentDateLabel.Location = New Point(10, 50) : PaymentLabel.Location = New Point(214, 50)
        DocumentDateLabel.Text = "Hạn thanh toán" : PaymentLabel.Text = "(dd/MM/yyyy)" : PaymentDateEdit.Bounds = New Rectangle(120, 46, 90, 20) : SecondaryGroup.Height = 76
        SecondaryGroup.Controls.AddRange(New Control() {SerialInvoiceEdit, DocumentDateLabel, PaymentDateEdit, PaymentLabel})
        DetailGrid.MainView = DetailGridView : DetailGrid.Bounds = New Rectangle(6, 230, 764, 200)
        NoteLabel.Location = New Point(8, 436) : NoteLabel.Text = "Nhập số lượng trả lại ở cột sl_tra; Insert thêm dòng, Delete xoá dòng (khi trả không theo hoá đơn)."
        FirstTabPage.Controls.AddRange(New Control() {MainGroup, SecondaryGroup, DetailGrid, NoteLabel})
        lay(SecondTabPage, 10, {DebitAccountLabel, DebitAccountEdit, "TK nợ (hàng trả lại)", 90, CreditAccountLabel, CreditAccountEdit, "TK có (phải thu)", 90,
            DiscountAccountLabel, DiscountAccountEdit, "TK chiết khấu", 90, ReturnTypeLabel, ReturnTypeEdit, "Lý do trả", 240, ReturnHdLabel, ReturnHdEdit, "Số biên bản trả", 90})
        OptionsLabel.Location = New Point(10, 110) : OptionsLabel.Text = "Tuỳ chọn"
        NoInvoiceCheck.Bounds = New Rectangle(10, 130, 300, 20) : NoInvoiceCheck.Text = "Trả lại không theo hoá đơn"
        AutoProcessCheck.Bounds = New Rectangle(10, 154, 300, 20) : AutoProcessCheck.Text = "Lấy đơn giá của hoá đơn (không sửa)" : AutoProcessCheck.Checked = True
        UpdateQuantityCheck.Bounds = New Rectangle(10, 178, 300, 20) : UpdateQuantityCheck.Text = "Cập nhật số lượng" : UpdateQuantityCheck.Checked = True
        AutoPostReceiptCheck.Bounds = New Rectangle(10, 202, 300, 20) : AutoPostReceiptCheck.Text = "Tự động hạch toán phiếu nhập"
        SecondTabPage.Controls.AddRange(New Control() {OptionsLabel, NoInvoiceCheck, AutoProcessCheck, UpdateQuantityCheck, AutoPostReceiptCheck})
        ViewButton.Bounds = New Rectangle(524, 538, 85, 26) : ViewButton.Text = "Xem"
        AccountingButton.Bounds = New Rectangle(615, 538, 85, 26) : AccountingButton.Text = "Hạch toán"
        ExitButton.Bounds = New Rectangle(706, 538, 85, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(800, 574)
        Controls.AddRange(New Control() {HeaderLabel, TabControl, ViewButton, AccountingButton, ExitButton})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Name = "VoucherForm"
        Text = "Nhập chứng từ hàng trả lại"
        ResumeLayout(False)
    End Sub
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
