Imports DevExpress.XtraEditors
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New LabelControl() : MainGroup = New GroupControl() : DetailGroup = New GroupControl()
        ContractNumberLabel = New LabelControl() : ContractNumberEdit = New TextEdit() : ContractDateLabel = New LabelControl() : ContractDateEdit = New TextEdit()
        ContractNoLabel = New LabelControl() : VoucherCodeEdit = New TextEdit() : NameLabel = New LabelControl() : NameEdit = New TextEdit()
        ValueVndLabel = New LabelControl() : ValueVndEdit = New TextEdit() : ValueUsdLabel = New LabelControl() : ValueUsdEdit = New TextEdit()
        NoteLabel = New LabelControl() : NoteEdit = New TextEdit() : OtherDetailLabel = New LabelControl() : OtherDetailEdit = New TextEdit()
        AccountCodeLabel = New LabelControl() : CostAccountEdit = New TextEdit() : DueDateLabel = New LabelControl() : OpeningAccountEdit = New TextEdit()
        DefaultLabel = New LabelControl() : HiddenContractNoEdit = New TextEdit()
        DddkLabel = New LabelControl() : Dddk621Label = New LabelControl() : Dddk621Edit = New TextEdit() : Dddk622Label = New LabelControl() : Dddk622Edit = New TextEdit()
        Dddk623Label = New LabelControl() : Dddk623Edit = New TextEdit() : Dddk627Label = New LabelControl() : Dddk627Edit = New TextEdit()
        TotalDddkLabel = New LabelControl() : TotalDddkEdit = New TextEdit() : Date632Label = New LabelControl() : Date632Edit = New TextEdit()
        AddButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        TitleLabel.Location = New Point(12, 10) : TitleLabel.Text = "THÊM HỢP ĐỒNG" : TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        MainGroup.Bounds = New Rectangle(8, 34, 520, 192) : MainGroup.Text = "Hợp đồng"
        Dim labels = New Control() {ContractNumberLabel, ContractDateLabel, ContractNoLabel, NameLabel, ValueVndLabel, ValueUsdLabel, NoteLabel, OtherDetailLabel, AccountCodeLabel, DueDateLabel}
        Dim edits = New Control() {ContractNumberEdit, ContractDateEdit, VoucherCodeEdit, NameEdit, ValueVndEdit, ValueUsdEdit, NoteEdit, OtherDetailEdit, CostAccountEdit, OpeningAccountEdit}
        Dim caps = {"Số hợp đồng", "Ngày (dd/MM/yyyy)", "Mã khách hàng", "Tên hợp đồng", "Giá trị (VND)", "Giá trị (USD)", "Nội dung", "Chi tiết khác", "TK chi phí", "TK dở dang"}
        For i = 0 To 9
            labels(i).Location = New Point(12 + (i Mod 2) * 255, 27 + (i \ 2) * 26) : labels(i).Text = caps(i)
            edits(i).Bounds = New Rectangle(120 + (i Mod 2) * 255, 24 + (i \ 2) * 26, 135, 20)
        Next
        DefaultLabel.Location = New Point(12, 160) : DefaultLabel.Text = "Để trống: TK chi phí 154, TK dở dang 154."
        HiddenContractNoEdit.Visible = False
        MainGroup.Controls.AddRange(labels.Concat(edits).Concat({DefaultLabel, HiddenContractNoEdit}).ToArray())
        DetailGroup.Bounds = New Rectangle(8, 232, 520, 110) : DetailGroup.Text = "Chi phí dở dang đầu kỳ"
        DddkLabel.Location = New Point(12, 24) : DddkLabel.Text = "Theo tài khoản chi phí:"
        labels = {Dddk621Label, Dddk622Label, Dddk623Label, Dddk627Label, TotalDddkLabel, Date632Label}
        edits = {Dddk621Edit, Dddk622Edit, Dddk623Edit, Dddk627Edit, TotalDddkEdit, Date632Edit}
        caps = {"TK 621", "TK 622", "TK 623", "TK 627", "Tổng dở dang", "Ngày kết chuyển 632"}
        For i = 0 To 5
            labels(i).Location = New Point(12 + (i Mod 2) * 255, 47 + (i \ 2) * 22) : labels(i).Text = caps(i)
            edits(i).Bounds = New Rectangle(120 + (i Mod 2) * 255, 44 + (i \ 2) * 22, 135, 20)
        Next
        TotalDddkEdit.ReadOnly = True
        DetailGroup.Controls.AddRange(labels.Concat(edits).Concat({DddkLabel}).ToArray())
        AddButton.Bounds = New Rectangle(352, 350, 85, 26) : AddButton.Text = "Thêm"
        ExitButton.Bounds = New Rectangle(443, 350, 85, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(536, 386)
        Controls.AddRange(New Control() {TitleLabel, MainGroup, DetailGroup, AddButton, ExitButton})
        StartPosition = FormStartPosition.CenterScreen
        Name = "VoucherEntryForm"
        Text = "Thêm hợp đồng"
        ResumeLayout(False)
    End Sub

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
