Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WarehouseProcessForm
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
        ParameterGroup = New GroupControl() : PeriodLabel = New LabelControl() : txt_thang = New ComboBoxEdit() : DocumentDateLabel = New LabelControl() : FromDateEdit = New TextEdit()
        DatabaseListLabel = New LabelControl() : ToDateEdit = New TextEdit() : LabelControl1 = New LabelControl() : AccountCodeEdit = New TextEdit() : SelectButton152 = New SimpleButton()
        Cmd_chon_153 = New SimpleButton() : SelectButton155 = New SimpleButton() : SelectButton156 = New SimpleButton() : SelectButton157 = New SimpleButton()
        SelectAllAccountsButton = New SimpleButton() : SelectEachAccountButton = New SimpleButton() : Label3 = New LabelControl() : Label4 = New LabelControl()
        Group1 = New GroupControl() : Label7 = New LabelControl() : UnprocessedWarehouseEdit = New TextEdit() : Label2 = New LabelControl() : txt_LoaiTien = New ComboBoxEdit()
        Label5 = New LabelControl() : txt_KieuUpDate = New TextEdit() : Group6 = New GroupControl() : AllWarehousesOption = New CheckEdit() : ProcessUsdOption = New CheckEdit()
        TransferWarehouseOption = New CheckEdit() : ProcessSoleOption = New CheckEdit() : DeletePackageOption = New CheckEdit() : ProgressBar = New ProgressBarControl()
        ProcessButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        Label3.Location = New Point(12, 10) : Label3.Text = "XỬ LÝ KHO CUỐI THÁNG - TÍNH GIÁ XUẤT BÌNH QUÂN" : Label3.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ParameterGroup.Bounds = New Rectangle(12, 34, 500, 112) : ParameterGroup.Text = "Kỳ, tài khoản"
        PeriodLabel.Location = New Point(10, 28) : PeriodLabel.Text = "Tháng" : txt_thang.Bounds = New Rectangle(60, 25, 50, 20)
        DocumentDateLabel.Location = New Point(120, 28) : DocumentDateLabel.Text = "Từ ngày" : FromDateEdit.Bounds = New Rectangle(170, 25, 90, 20)
        DatabaseListLabel.Location = New Point(270, 28) : DatabaseListLabel.Text = "Đến ngày" : ToDateEdit.Bounds = New Rectangle(326, 25, 90, 20)
        LabelControl1.Location = New Point(10, 56) : LabelControl1.Text = "Tài khoản" : AccountCodeEdit.Bounds = New Rectangle(70, 53, 190, 20)
        Label4.Location = New Point(270, 56) : Label4.Text = "Chọn:"
        SelectButton152.Bounds = New Rectangle(10, 80, 50, 24) : SelectButton152.Text = "152" : Cmd_chon_153.Bounds = New Rectangle(64, 80, 50, 24) : Cmd_chon_153.Text = "153"
        SelectButton155.Bounds = New Rectangle(118, 80, 50, 24) : SelectButton155.Text = "155" : SelectButton156.Bounds = New Rectangle(172, 80, 50, 24) : SelectButton156.Text = "156"
        SelectButton157.Bounds = New Rectangle(226, 80, 50, 24) : SelectButton157.Text = "157"
        SelectAllAccountsButton.Bounds = New Rectangle(300, 80, 90, 24) : SelectAllAccountsButton.Text = "Tất cả"
        SelectEachAccountButton.Bounds = New Rectangle(396, 80, 94, 24) : SelectEachAccountButton.Text = "Chọn lại"
        ParameterGroup.Controls.AddRange(New Control() {PeriodLabel, txt_thang, DocumentDateLabel, FromDateEdit, DatabaseListLabel, ToDateEdit, LabelControl1, AccountCodeEdit, Label4, SelectButton152, Cmd_chon_153, SelectButton155, SelectButton156, SelectButton157, SelectAllAccountsButton, SelectEachAccountButton})
        Group1.Bounds = New Rectangle(12, 150, 248, 112) : Group1.Text = "Kho, tiền"
        Label7.Location = New Point(10, 28) : Label7.Text = "Kho không xử lý" : UnprocessedWarehouseEdit.Bounds = New Rectangle(110, 25, 128, 20)
        Label2.Location = New Point(10, 54) : Label2.Text = "Loại tiền" : txt_LoaiTien.Bounds = New Rectangle(110, 51, 128, 20) : txt_LoaiTien.Properties.Items.AddRange({"VND", "USD"})
        Label5.Location = New Point(10, 80) : Label5.Text = "Kiểu cập nhật" : txt_KieuUpDate.Bounds = New Rectangle(110, 77, 128, 20)
        Group1.Controls.AddRange(New Control() {Label7, UnprocessedWarehouseEdit, Label2, txt_LoaiTien, Label5, txt_KieuUpDate})
        Group6.Bounds = New Rectangle(264, 150, 248, 112) : Group6.Text = "Tùy chọn"
        AllWarehousesOption.Bounds = New Rectangle(8, 22, 232, 18) : AllWarehousesOption.Text = "Giá chung cho mọi kho"
        ProcessUsdOption.Bounds = New Rectangle(8, 40, 232, 18) : ProcessUsdOption.Text = "Tính cả tiền ngoại tệ"
        TransferWarehouseOption.Bounds = New Rectangle(8, 58, 232, 18) : TransferWarehouseOption.Text = "Xử lý phiếu chuyển kho"
        ProcessSoleOption.Bounds = New Rectangle(8, 76, 232, 18) : ProcessSoleOption.Text = "Xử lý riêng từng mặt hàng"
        DeletePackageOption.Bounds = New Rectangle(8, 94, 232, 18) : DeletePackageOption.Text = "Xóa số liệu xử lý cũ"
        Group6.Controls.AddRange(New Control() {AllWarehousesOption, ProcessUsdOption, TransferWarehouseOption, ProcessSoleOption, DeletePackageOption})
        ProgressBar.Bounds = New Rectangle(12, 268, 500, 14)
        ProcessButton.Bounds = New Rectangle(342, 288, 80, 26) : ProcessButton.Text = "Xử lý"
        ExitButton.Bounds = New Rectangle(432, 288, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(524, 324)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý kho cuối tháng"
        Controls.AddRange(New Control() {Label3, ParameterGroup, Group1, Group6, ProgressBar, ProcessButton, ExitButton})
        Name = "WarehouseProcessForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents ParameterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectButton157 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton156 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllAccountsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton155 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_chon_153 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectButton152 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectEachAccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AccountCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Group6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DeletePackageOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AllWarehousesOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessUsdOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TransferWarehouseOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProcessSoleOption As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Group1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UnprocessedWarehouseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_LoaiTien As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_KieuUpDate As DevExpress.XtraEditors.TextEdit
End Class
