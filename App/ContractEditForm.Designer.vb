Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractEditForm
    Inherits DevExpress.XtraEditors.XtraForm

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
        TitleLabel = New LabelControl() : MainPanel = New PanelControl() : ContractCodeLabel = New LabelControl() : ContractCodeEdit = New GridLookUpEdit()
        ContractCodeGridView = New GridView() : ContractDateLabel = New LabelControl() : ContractDateEdit = New TextEdit()
        ContractNameLabel = New LabelControl() : ContractNameEdit = New TextEdit() : ContentLabel = New LabelControl() : ContentEdit = New TextEdit()
        ContractNumberLabel = New LabelControl() : ContractNumberEdit = New TextEdit() : CompletionLabel = New LabelControl()
        CompletionEdit = New TextEdit() : ContractValueVndLabel = New LabelControl() : ContractValueVndEdit = New TextEdit()
        ContractValueUsdLabel = New LabelControl() : ContractValueUsdEdit = New TextEdit() : LiquidationValueVndLabel = New LabelControl()
        LiquidationValueVndEdit = New TextEdit() : LiquidationValueUsdLabel = New LabelControl() : LiquidationValueUsdEdit = New TextEdit()
        PaymentDateLabel = New LabelControl() : PaymentDateEdit = New TextEdit() : ClosingDateLabel = New LabelControl() : ClosingDateEdit = New TextEdit()
        DetailPanel = New PanelControl() : InvoiceListLabel = New LabelControl() : InvoiceListEdit = New TextEdit() : WorkingDaysLabel = New LabelControl()
        WorkingDaysEdit = New TextEdit() : CostAccountLabel = New LabelControl() : CostAccountEdit = New TextEdit() : CurrentAccountLabel = New LabelControl()
        CurrentAccountEdit = New TextEdit() : VatRegistrationLabel = New LabelControl() : VatRegistrationEdit = New TextEdit()
        RevenueRegistrationLabel = New LabelControl() : RevenueRegistrationEdit = New TextEdit() : Dddk621Label = New LabelControl()
        Dddk621Edit = New TextEdit() : Dddk622Label = New LabelControl() : Dddk622Edit = New TextEdit() : Dddk623Label = New LabelControl()
        Dddk623Edit = New TextEdit() : Dddk627Label = New LabelControl() : Dddk627Edit = New TextEdit() : DddkLabel = New LabelControl()
        DddkEdit = New TextEdit() : Limit621Label = New LabelControl() : Limit621Edit = New TextEdit() : Limit622Label = New LabelControl()
        Limit622Edit = New TextEdit() : Limit623Label = New LabelControl() : Limit623Edit = New TextEdit() : Limit627Label = New LabelControl()
        Limit627Edit = New TextEdit() : LimitTotalLabel = New LabelControl() : LimitTotalEdit = New TextEdit() : UpdateButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 8) : TitleLabel.Text = "SỬA HỢP ĐỒNG" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainPanel.Bounds = New Rectangle(10, 34, 620, 200)
        MainPanel.Controls.AddRange(New Control() {ContractCodeLabel, ContractCodeEdit, ContractDateLabel, ContractDateEdit, ContractNameLabel, ContractNameEdit, ContentLabel, ContentEdit, ContractNumberLabel, ContractNumberEdit, CompletionLabel, CompletionEdit, ContractValueVndLabel, ContractValueVndEdit, ContractValueUsdLabel, ContractValueUsdEdit, LiquidationValueVndLabel, LiquidationValueVndEdit, LiquidationValueUsdLabel, LiquidationValueUsdEdit, PaymentDateLabel, PaymentDateEdit, ClosingDateLabel, ClosingDateEdit})
        ContractCodeLabel.Location = New Point(10, 12) : ContractCodeLabel.Text = "Mã hợp đồng"
        ContractCodeEdit.Bounds = New Rectangle(115, 9, 140, 20)
        ContractCodeEdit.Properties.View = ContractCodeGridView
        ContractDateLabel.Location = New Point(330, 12) : ContractDateLabel.Text = "Ngày hợp đồng"
        ContractDateEdit.Bounds = New Rectangle(435, 9, 100, 20)
        ContractNameLabel.Location = New Point(10, 38) : ContractNameLabel.Text = "Tên hợp đồng"
        ContractNameEdit.Bounds = New Rectangle(115, 35, 490, 20)
        ContentLabel.Location = New Point(10, 64) : ContentLabel.Text = "Nội dung"
        ContentEdit.Bounds = New Rectangle(115, 61, 490, 20)
        ContractNumberLabel.Location = New Point(10, 90) : ContractNumberLabel.Text = "Số hợp đồng"
        ContractNumberEdit.Bounds = New Rectangle(115, 87, 140, 20)
        CompletionLabel.Location = New Point(330, 90) : CompletionLabel.Text = "Ngày hoàn thành"
        CompletionEdit.Bounds = New Rectangle(435, 87, 100, 20)
        ContractValueVndLabel.Location = New Point(10, 116) : ContractValueVndLabel.Text = "Giá trị VND"
        ContractValueVndEdit.Bounds = New Rectangle(115, 113, 140, 20)
        ContractValueUsdLabel.Location = New Point(330, 116) : ContractValueUsdLabel.Text = "Giá trị USD"
        ContractValueUsdEdit.Bounds = New Rectangle(435, 113, 100, 20)
        LiquidationValueVndLabel.Location = New Point(10, 142) : LiquidationValueVndLabel.Text = "Thanh lý VND"
        LiquidationValueVndEdit.Bounds = New Rectangle(115, 139, 140, 20)
        LiquidationValueUsdLabel.Location = New Point(330, 142) : LiquidationValueUsdLabel.Text = "Thanh lý USD"
        LiquidationValueUsdEdit.Bounds = New Rectangle(435, 139, 100, 20)
        PaymentDateLabel.Location = New Point(10, 168) : PaymentDateLabel.Text = "Ngày thanh toán"
        PaymentDateEdit.Bounds = New Rectangle(115, 165, 100, 20)
        ClosingDateLabel.Location = New Point(330, 168) : ClosingDateLabel.Text = "Ngày kết chuyển"
        ClosingDateEdit.Bounds = New Rectangle(435, 165, 100, 20)
        DetailPanel.Bounds = New Rectangle(10, 240, 620, 200)
        DetailPanel.Controls.AddRange(New Control() {InvoiceListLabel, InvoiceListEdit, WorkingDaysLabel, WorkingDaysEdit, CostAccountLabel, CostAccountEdit, CurrentAccountLabel, CurrentAccountEdit, VatRegistrationLabel, VatRegistrationEdit, RevenueRegistrationLabel, RevenueRegistrationEdit, Dddk621Label, Dddk621Edit, Dddk622Label, Dddk622Edit, Dddk623Label, Dddk623Edit, Dddk627Label, Dddk627Edit, DddkLabel, DddkEdit, Limit621Label, Limit621Edit, Limit622Label, Limit622Edit, Limit623Label, Limit623Edit, Limit627Label, Limit627Edit, LimitTotalLabel, LimitTotalEdit})
        InvoiceListLabel.Location = New Point(10, 12) : InvoiceListLabel.Text = "Các hóa đơn"
        InvoiceListEdit.Bounds = New Rectangle(115, 9, 295, 20)
        WorkingDaysLabel.Location = New Point(430, 12) : WorkingDaysLabel.Text = "Số ngày"
        WorkingDaysEdit.Bounds = New Rectangle(500, 9, 100, 20)
        CostAccountLabel.Location = New Point(10, 38) : CostAccountLabel.Text = "TK chi phí"
        CostAccountEdit.Bounds = New Rectangle(115, 35, 100, 20)
        CurrentAccountLabel.Location = New Point(230, 38) : CurrentAccountLabel.Text = "TK dở dang"
        CurrentAccountEdit.Bounds = New Rectangle(310, 35, 100, 20)
        VatRegistrationLabel.Location = New Point(10, 64) : VatRegistrationLabel.Text = "Đăng ký VAT"
        VatRegistrationEdit.Bounds = New Rectangle(115, 61, 100, 20)
        RevenueRegistrationLabel.Location = New Point(230, 64) : RevenueRegistrationLabel.Text = "Đăng ký DT"
        RevenueRegistrationEdit.Bounds = New Rectangle(310, 61, 100, 20)
        Dddk621Label.Location = New Point(10, 90) : Dddk621Label.Text = "DDĐK 621"
        Dddk621Edit.Bounds = New Rectangle(115, 87, 100, 20)
        Dddk622Label.Location = New Point(230, 90) : Dddk622Label.Text = "DDĐK 622"
        Dddk622Edit.Bounds = New Rectangle(310, 87, 100, 20)
        Dddk623Label.Location = New Point(430, 90) : Dddk623Label.Text = "DDĐK 623"
        Dddk623Edit.Bounds = New Rectangle(500, 87, 100, 20)
        Dddk627Label.Location = New Point(10, 116) : Dddk627Label.Text = "DDĐK 627"
        Dddk627Edit.Bounds = New Rectangle(115, 113, 100, 20)
        DddkLabel.Location = New Point(230, 116) : DddkLabel.Text = "DDĐK cộng"
        DddkEdit.Bounds = New Rectangle(310, 113, 100, 20) : DddkEdit.ReadOnly = True
        Limit621Label.Location = New Point(10, 142) : Limit621Label.Text = "Hạn mức 621"
        Limit621Edit.Bounds = New Rectangle(115, 139, 100, 20)
        Limit622Label.Location = New Point(230, 142) : Limit622Label.Text = "Hạn mức 622"
        Limit622Edit.Bounds = New Rectangle(310, 139, 100, 20)
        Limit623Label.Location = New Point(430, 142) : Limit623Label.Text = "Hạn mức 623"
        Limit623Edit.Bounds = New Rectangle(500, 139, 100, 20)
        Limit627Label.Location = New Point(10, 168) : Limit627Label.Text = "Hạn mức 627"
        Limit627Edit.Bounds = New Rectangle(115, 165, 100, 20)
        LimitTotalLabel.Location = New Point(230, 168) : LimitTotalLabel.Text = "Hạn mức cộng"
        LimitTotalEdit.Bounds = New Rectangle(310, 165, 100, 20) : LimitTotalEdit.ReadOnly = True
        UpdateButton.Bounds = New Rectangle(460, 450, 80, 26) : UpdateButton.Text = "Cập nhật"
        ExitButton.Bounds = New Rectangle(550, 450, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(640, 486)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sửa hợp đồng"
        Controls.AddRange(New Control() {TitleLabel, MainPanel, DetailPanel, UpdateButton, ExitButton})
        Name = "ContractEditForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ContractNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CompletionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompletionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractValueVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractValueVndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ContractValueUsdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContractValueUsdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LiquidationValueUsdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LiquidationValueUsdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LiquidationValueVndLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LiquidationValueVndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClosingDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClosingDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InvoiceListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InvoiceListEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WorkingDaysLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WorkingDaysEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CostAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CostAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrentAccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentAccountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Dddk622Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk622Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk621Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk621Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk627Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk627Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Dddk623Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Dddk623Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DddkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DddkEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VatRegistrationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VatRegistrationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RevenueRegistrationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RevenueRegistrationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContractCodeEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents ContractCodeGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LimitTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LimitTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit627Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit627Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit623Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit623Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit622Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit622Edit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Limit621Label As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Limit621Edit As DevExpress.XtraEditors.TextEdit
End Class
