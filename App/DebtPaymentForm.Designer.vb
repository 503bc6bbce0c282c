Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DebtPaymentForm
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
        GroupControl2 = New GroupControl() : LblMatk = New LabelControl() : AccountCodeLookUp = New GridLookUpEdit() : AccountCodeView = New GridView() : txt_Tentk = New TextEdit()
        MadtpnLabel = New LabelControl() : PaymentCodeLookUp = New GridLookUpEdit() : PaymentCodeView = New GridView() : PaymentNameEdit = New TextEdit() : AddDtpnButton = New SimpleButton()
        LblVndDuNo = New LabelControl() : VndDuNoEdit = New TextEdit() : LblVndDuCo = New LabelControl() : VndDuCoEdit = New TextEdit()
        LblUsdDuNo = New LabelControl() : UsdDuNoEdit = New TextEdit() : LblUsdDuCo = New LabelControl() : txt_UsdDuCo = New TextEdit() : UsdAccountCheck = New CheckEdit()
        LblSoHd = New LabelControl() : SoHdEdit = New TextEdit() : LblSrHd = New LabelControl() : SrHdEdit = New TextEdit()
        LblNgayHd = New LabelControl() : NgayHdEdit = New TextEdit() : LblNgayDaoHan = New LabelControl() : NgayDaoHanEdit = New TextEdit()
        InvoiceGrid = New GridControl() : InvoiceGridView = New GridView()
        CmdListFres = New SimpleButton() : NextDtButton = New SimpleButton() : SaveButton = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        AccountCodeLookUp.Properties.View = AccountCodeView : PaymentCodeLookUp.Properties.View = PaymentCodeView
        GroupControl2.Bounds = New Rectangle(8, 8, 684, 138) : GroupControl2.Text = "Phiếu thu theo hoá đơn"
        Dim g = GroupControl2
        VcRow(g, 10, 24, LblMatk, 80, "Tài khoản", AccountCodeLookUp, 90, Nothing, txt_Tentk, 300, Nothing, UsdAccountCheck, 160, "Tài khoản ngoại tệ")
        VcRow(g, 10, 50, MadtpnLabel, 80, "Đối tượng", PaymentCodeLookUp, 90, Nothing, PaymentNameEdit, 300, Nothing, AddDtpnButton, 120, "Thêm đối tượng")
        VcRow(g, 10, 78, LblVndDuNo, 80, "Dư nợ VND", VndDuNoEdit, 120, Nothing, LblVndDuCo, 70, "Dư có VND", VndDuCoEdit, 120, Nothing)
        VcRow(g, 10, 104, LblUsdDuNo, 80, "Dư nợ USD", UsdDuNoEdit, 120, Nothing, LblUsdDuCo, 70, "Dư có USD", txt_UsdDuCo, 120, Nothing, CmdListFres, 120, "Lấy hoá đơn")
        InvoiceGrid.MainView = InvoiceGridView : InvoiceGrid.Bounds = New Rectangle(8, 152, 684, 220)
        VcRow(Me, 8, 380, LblSoHd, 45, "Số HĐ", SoHdEdit, 90, Nothing, LblSrHd, 45, "Ký hiệu", SrHdEdit, 70, Nothing, LblNgayHd, 55, "Ngày HĐ", NgayHdEdit, 80, Nothing,
              LblNgayDaoHan, 80, "Ngày đáo hạn", NgayDaoHanEdit, 80, Nothing)
        VcRow(Me, 410, 410, NextDtButton, 90, "Đối tượng sau", SaveButton, 90, "Lưu", CmdThoat, 90, "Thoát")
        ClientSize = New Size(700, 444)
        Controls.AddRange(New Control() {GroupControl2, InvoiceGrid})
        StartPosition = FormStartPosition.CenterScreen
        Name = "DebtPaymentForm"
        Text = "Phiếu thu theo hoá đơn"
        ResumeLayout(False)
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LblUsdDuNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UsdDuNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MadtpnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextDtButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InvoiceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PaymentCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents PaymentCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PaymentNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblUsdDuCo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_UsdDuCo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblMatk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountCodeLookUp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents AccountCodeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txt_Tentk As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVndDuCo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuCoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblVndDuNo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VndDuNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsdAccountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LblSoHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNgayHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NgayHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblSrHd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SrHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SoHdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayDaoHan As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NgayDaoHanEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdListFres As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddDtpnButton As DevExpress.XtraEditors.SimpleButton
End Class
