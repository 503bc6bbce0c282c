<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ket_Chuyen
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

    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptLoaiTien As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptNgonNgu As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptMau_In As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Opt_ToHTKK As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents opt_InLuyKe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents Opt_InPSNamTruoc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Opt_CapNhatVaoNamSau As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptInTatCT As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_List_Database = New DevExpress.XtraEditors.LabelControl()
        Me.txt_thang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbl_NgayCT = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tu_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_den_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_ngay_in = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.OptLoaiTien = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.OptNgonNgu = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.OptMau_In = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me.Opt_ToHTKK = New DevExpress.XtraEditors.CheckEdit()
        Me.opt_InLuyKe = New DevExpress.XtraEditors.CheckEdit()
        Me.Opt_InPSNamTruoc = New DevExpress.XtraEditors.CheckEdit()
        Me.Opt_CapNhatVaoNamSau = New DevExpress.XtraEditors.CheckEdit()
        Me.OptInTatCT = New DevExpress.XtraEditors.CheckEdit()
        Me.Prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.Cmd_In = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl4.SuspendLayout()
        Me.GroupControl5.SuspendLayout()
        Me.GroupControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Kết chuyển và in sổ cuối kỳ"
        '
        'GroupControl2
        '
        Me.GroupControl2.Location = New System.Drawing.Point(12, 32)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(396, 110)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Kỳ dữ liệu"
        Me.GroupControl2.Controls.Add(Me.lbl_List_Database)
        Me.GroupControl2.Controls.Add(Me.txt_thang)
        Me.GroupControl2.Controls.Add(Me.lbl_NgayCT)
        Me.GroupControl2.Controls.Add(Me.txt_tu_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txt_den_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txt_ngay_in)
        '
        'lbl_List_Database
        '
        Me.lbl_List_Database.Location = New System.Drawing.Point(12, 28)
        Me.lbl_List_Database.Name = "lbl_List_Database"
        Me.lbl_List_Database.Text = "Tháng"
        '
        'txt_thang
        '
        Me.txt_thang.Location = New System.Drawing.Point(90, 25)
        Me.txt_thang.Name = "txt_thang"
        Me.txt_thang.Size = New System.Drawing.Size(80, 20)
        Me.txt_thang.TabIndex = 0
        Me.txt_thang.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        '
        'lbl_NgayCT
        '
        Me.lbl_NgayCT.Location = New System.Drawing.Point(12, 54)
        Me.lbl_NgayCT.Name = "lbl_NgayCT"
        Me.lbl_NgayCT.Text = "Từ ngày"
        '
        'txt_tu_ngay
        '
        Me.txt_tu_ngay.Location = New System.Drawing.Point(90, 51)
        Me.txt_tu_ngay.Name = "txt_tu_ngay"
        Me.txt_tu_ngay.Size = New System.Drawing.Size(100, 20)
        Me.txt_tu_ngay.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(200, 54)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Đến ngày"
        '
        'txt_den_ngay
        '
        Me.txt_den_ngay.Location = New System.Drawing.Point(270, 51)
        Me.txt_den_ngay.Name = "txt_den_ngay"
        Me.txt_den_ngay.Size = New System.Drawing.Size(100, 20)
        Me.txt_den_ngay.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 80)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Ngày in"
        '
        'txt_ngay_in
        '
        Me.txt_ngay_in.Location = New System.Drawing.Point(90, 77)
        Me.txt_ngay_in.Name = "txt_ngay_in"
        Me.txt_ngay_in.Size = New System.Drawing.Size(100, 20)
        Me.txt_ngay_in.TabIndex = 3
        '
        'GroupControl1
        '
        Me.GroupControl1.Location = New System.Drawing.Point(12, 148)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(128, 70)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Loại tiền"
        Me.GroupControl1.Controls.Add(Me.OptLoaiTien)
        '
        'OptLoaiTien
        '
        Me.OptLoaiTien.Location = New System.Drawing.Point(6, 20)
        Me.OptLoaiTien.Name = "OptLoaiTien"
        Me.OptLoaiTien.Size = New System.Drawing.Size(116, 44)
        Me.OptLoaiTien.TabIndex = 0
        Me.OptLoaiTien.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "VNĐ"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Ngoại tệ")})
        Me.OptLoaiTien.SelectedIndex = 0
        '
        'GroupControl4
        '
        Me.GroupControl4.Location = New System.Drawing.Point(146, 148)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(128, 70)
        Me.GroupControl4.TabIndex = 2
        Me.GroupControl4.Text = "Ngôn ngữ"
        Me.GroupControl4.Controls.Add(Me.OptNgonNgu)
        '
        'OptNgonNgu
        '
        Me.OptNgonNgu.Location = New System.Drawing.Point(6, 20)
        Me.OptNgonNgu.Name = "OptNgonNgu"
        Me.OptNgonNgu.Size = New System.Drawing.Size(116, 44)
        Me.OptNgonNgu.TabIndex = 0
        Me.OptNgonNgu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Tiếng Việt"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Tiếng Anh")})
        Me.OptNgonNgu.SelectedIndex = 0
        '
        'GroupControl5
        '
        Me.GroupControl5.Location = New System.Drawing.Point(280, 148)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(128, 70)
        Me.GroupControl5.TabIndex = 3
        Me.GroupControl5.Text = "Mẫu in"
        Me.GroupControl5.Controls.Add(Me.OptMau_In)
        '
        'OptMau_In
        '
        Me.OptMau_In.Location = New System.Drawing.Point(6, 20)
        Me.OptMau_In.Name = "OptMau_In"
        Me.OptMau_In.Size = New System.Drawing.Size(116, 44)
        Me.OptMau_In.TabIndex = 0
        Me.OptMau_In.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Mẫu 1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Mẫu 2")})
        Me.OptMau_In.SelectedIndex = 0
        '
        'GroupControl6
        '
        Me.GroupControl6.Location = New System.Drawing.Point(12, 224)
        Me.GroupControl6.Name = "GroupControl6"
        Me.GroupControl6.Size = New System.Drawing.Size(396, 92)
        Me.GroupControl6.TabIndex = 4
        Me.GroupControl6.Text = "Tùy chọn"
        Me.GroupControl6.Controls.Add(Me.Opt_ToHTKK)
        Me.GroupControl6.Controls.Add(Me.opt_InLuyKe)
        Me.GroupControl6.Controls.Add(Me.Opt_InPSNamTruoc)
        Me.GroupControl6.Controls.Add(Me.Opt_CapNhatVaoNamSau)
        Me.GroupControl6.Controls.Add(Me.OptInTatCT)
        '
        'Opt_ToHTKK
        '
        Me.Opt_ToHTKK.Location = New System.Drawing.Point(12, 22)
        Me.Opt_ToHTKK.Name = "Opt_ToHTKK"
        Me.Opt_ToHTKK.Size = New System.Drawing.Size(180, 20)
        Me.Opt_ToHTKK.TabIndex = 0
        Me.Opt_ToHTKK.Text = "Tờ khai HTKK"
        '
        'opt_InLuyKe
        '
        Me.opt_InLuyKe.Location = New System.Drawing.Point(12, 44)
        Me.opt_InLuyKe.Name = "opt_InLuyKe"
        Me.opt_InLuyKe.Size = New System.Drawing.Size(180, 20)
        Me.opt_InLuyKe.TabIndex = 1
        Me.opt_InLuyKe.Text = "In lũy kế"
        '
        'Opt_InPSNamTruoc
        '
        Me.Opt_InPSNamTruoc.Location = New System.Drawing.Point(12, 66)
        Me.Opt_InPSNamTruoc.Name = "Opt_InPSNamTruoc"
        Me.Opt_InPSNamTruoc.Size = New System.Drawing.Size(180, 20)
        Me.Opt_InPSNamTruoc.TabIndex = 2
        Me.Opt_InPSNamTruoc.Text = "In phát sinh năm trước"
        '
        'Opt_CapNhatVaoNamSau
        '
        Me.Opt_CapNhatVaoNamSau.Location = New System.Drawing.Point(200, 22)
        Me.Opt_CapNhatVaoNamSau.Name = "Opt_CapNhatVaoNamSau"
        Me.Opt_CapNhatVaoNamSau.Size = New System.Drawing.Size(190, 20)
        Me.Opt_CapNhatVaoNamSau.TabIndex = 3
        Me.Opt_CapNhatVaoNamSau.Text = "Cập nhật vào năm sau"
        '
        'OptInTatCT
        '
        Me.OptInTatCT.Location = New System.Drawing.Point(200, 44)
        Me.OptInTatCT.Name = "OptInTatCT"
        Me.OptInTatCT.Size = New System.Drawing.Size(190, 20)
        Me.OptInTatCT.TabIndex = 4
        Me.OptInTatCT.Text = "In tất cả chứng từ"
        '
        'Prg
        '
        Me.Prg.Location = New System.Drawing.Point(12, 324)
        Me.Prg.Name = "Prg"
        Me.Prg.Size = New System.Drawing.Size(396, 14)
        Me.Prg.TabIndex = 5
        '
        'Cmd_In
        '
        Me.Cmd_In.Location = New System.Drawing.Point(238, 346)
        Me.Cmd_In.Name = "Cmd_In"
        Me.Cmd_In.Size = New System.Drawing.Size(82, 26)
        Me.Cmd_In.TabIndex = 6
        Me.Cmd_In.Text = "In"
        '
        'Cmd_Thoat
        '
        Me.Cmd_Thoat.Location = New System.Drawing.Point(326, 346)
        Me.Cmd_Thoat.Name = "Cmd_Thoat"
        Me.Cmd_Thoat.Size = New System.Drawing.Size(82, 26)
        Me.Cmd_Thoat.TabIndex = 7
        Me.Cmd_Thoat.Text = "Thoát"
        '
        'Ket_Chuyen
        '
        Me.ClientSize = New System.Drawing.Size(420, 384)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl4)
        Me.Controls.Add(Me.GroupControl5)
        Me.Controls.Add(Me.GroupControl6)
        Me.Controls.Add(Me.Prg)
        Me.Controls.Add(Me.Cmd_In)
        Me.Controls.Add(Me.Cmd_Thoat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Ket_Chuyen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kết chuyển cuối kỳ"
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl6.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
