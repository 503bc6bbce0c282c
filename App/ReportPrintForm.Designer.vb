Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Partial Class ReportPrintForm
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
        LabelControl1 = New LabelControl()
        GroupControl2 = New GroupControl()
        lbl_List_Database = New LabelControl()
        TxtThang = New ComboBoxEdit()
        LabelControl8 = New LabelControl()
        TxtTuNgay = New TextEdit()
        LblNgayCT = New LabelControl()
        TxtDenNgay = New TextEdit()
        LabelControl2 = New LabelControl()
        TxtNgayIn = New TextEdit()
        GroupControl1 = New GroupControl()
        OptLoaiTien = New RadioGroup()
        GroupControl4 = New GroupControl()
        OptNgonNgu = New RadioGroup()
        GroupControl5 = New GroupControl()
        OptMauIn = New RadioGroup()
        GroupControl6 = New GroupControl()
        OptInTatCaCT = New CheckEdit()
        OptXuLyKhongBuTru = New CheckEdit()
        OptCapNhatToHTTK = New CheckEdit()
        OptCapNhatVaoNamSau = New CheckEdit()
        CheckEdit1 = New CheckEdit()
        CheckEdit2 = New CheckEdit()
        Prg = New ProgressBarControl()
        CmdIn = New SimpleButton()
        Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "SỔ NHẬT KÝ CHUNG"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 470, 84)
        GroupControl2.Text = "Thời gian"
        GroupControl2.Controls.AddRange(New Control() {lbl_List_Database, TxtThang, LabelControl8, TxtTuNgay, LblNgayCT, TxtDenNgay, LabelControl2, TxtNgayIn})
        lbl_List_Database.Location = New Point(10, 28)
        lbl_List_Database.Text = "Tháng"
        TxtThang.Bounds = New Rectangle(70, 25, 60, 20)
        TxtThang.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl8.Location = New Point(145, 28)
        LabelControl8.Text = "Từ ngày"
        TxtTuNgay.Bounds = New Rectangle(200, 25, 90, 20)
        LblNgayCT.Location = New Point(305, 28)
        LblNgayCT.Text = "Đến ngày"
        TxtDenNgay.Bounds = New Rectangle(365, 25, 90, 20)
        LabelControl2.Location = New Point(10, 56)
        LabelControl2.Text = "Ngày in"
        TxtNgayIn.Bounds = New Rectangle(70, 53, 90, 20)
        GroupControl1.Bounds = New Rectangle(12, 126, 150, 92)
        GroupControl1.Text = "Loại tiền"
        GroupControl1.Controls.Add(OptLoaiTien)
        OptLoaiTien.Bounds = New Rectangle(8, 20, 134, 68)
        OptLoaiTien.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        GroupControl4.Bounds = New Rectangle(170, 126, 150, 92)
        GroupControl4.Text = "Ngôn ngữ"
        GroupControl4.Controls.Add(OptNgonNgu)
        OptNgonNgu.Bounds = New Rectangle(8, 20, 134, 68)
        OptNgonNgu.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        GroupControl5.Bounds = New Rectangle(328, 126, 154, 92)
        GroupControl5.Text = "Mẫu in"
        GroupControl5.Controls.Add(OptMauIn)
        OptMauIn.Bounds = New Rectangle(8, 20, 134, 68)
        OptMauIn.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Nợ, có một dòng"), New RadioGroupItem(1, "Mỗi tài khoản một dòng")})
        GroupControl6.Bounds = New Rectangle(12, 224, 470, 92)
        GroupControl6.Text = "Tuỳ chọn"
        GroupControl6.Controls.AddRange(New Control() {OptInTatCaCT, OptXuLyKhongBuTru, OptCapNhatToHTTK, OptCapNhatVaoNamSau, CheckEdit1, CheckEdit2})
        OptInTatCaCT.Bounds = New Rectangle(10, 22, 220, 20)
        OptInTatCaCT.Text = "In cả bút toán kết chuyển"
        OptXuLyKhongBuTru.Bounds = New Rectangle(10, 44, 220, 20)
        OptXuLyKhongBuTru.Text = "Xử lý không bù trừ"
        OptCapNhatToHTTK.Bounds = New Rectangle(10, 66, 220, 20)
        OptCapNhatToHTTK.Text = "Cập nhật tờ khai HTKK"
        OptCapNhatVaoNamSau.Bounds = New Rectangle(240, 22, 220, 20)
        OptCapNhatVaoNamSau.Text = "Cập nhật vào năm sau"
        CheckEdit1.Bounds = New Rectangle(240, 44, 220, 20)
        CheckEdit1.Text = "In ngày ghi sổ"
        CheckEdit2.Bounds = New Rectangle(240, 66, 220, 20)
        CheckEdit2.Text = "In số trang"
        Prg.Bounds = New Rectangle(12, 322, 470, 14)
        CmdIn.Bounds = New Rectangle(312, 344, 80, 26)
        CmdIn.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(402, 344, 80, 26)
        Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(494, 382)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sổ nhật ký chung"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, GroupControl4, GroupControl5, GroupControl6, Prg, CmdIn, Cmd_Thoat})
        Name = "ReportPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNgayIn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LblNgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtDenNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TxtTuNgay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMauIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdIn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptCapNhatToHTTK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptXuLyKhongBuTru As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptInTatCaCT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptCapNhatVaoNamSau As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
End Class
