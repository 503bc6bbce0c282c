<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tonghop_ngay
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
    Friend WithEvents lbl_NgayCT As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_thang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptChonIn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_In As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_DenSo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_TuSo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptInNguoiKy As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_List_Database = New DevExpress.XtraEditors.LabelControl()
        Me.txt_thang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbl_NgayCT = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tu_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_den_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_TuSo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_DenSo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.OptChonIn = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.OptInNguoiKy = New DevExpress.XtraEditors.CheckEdit()
        Me.Prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.Cmd_In = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.GroupControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl2
        '
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(396, 84)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Kỳ dữ liệu"
        Me.GroupControl2.Controls.Add(Me.lbl_List_Database)
        Me.GroupControl2.Controls.Add(Me.txt_thang)
        Me.GroupControl2.Controls.Add(Me.lbl_NgayCT)
        Me.GroupControl2.Controls.Add(Me.txt_tu_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me.txt_den_ngay)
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
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(24, 108)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Từ số"
        '
        'Txt_TuSo
        '
        Me.Txt_TuSo.Location = New System.Drawing.Point(102, 105)
        Me.Txt_TuSo.Name = "Txt_TuSo"
        Me.Txt_TuSo.Size = New System.Drawing.Size(100, 20)
        Me.Txt_TuSo.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(212, 108)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Đến số"
        '
        'Txt_DenSo
        '
        Me.Txt_DenSo.Location = New System.Drawing.Point(282, 105)
        Me.Txt_DenSo.Name = "Txt_DenSo"
        Me.Txt_DenSo.Size = New System.Drawing.Size(100, 20)
        Me.Txt_DenSo.TabIndex = 2
        '
        'GroupControl1
        '
        Me.GroupControl1.Location = New System.Drawing.Point(12, 134)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(250, 76)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Chọn in"
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.OptChonIn)
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(8, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Sổ in"
        '
        'OptChonIn
        '
        Me.OptChonIn.Location = New System.Drawing.Point(70, 18)
        Me.OptChonIn.Name = "OptChonIn"
        Me.OptChonIn.Size = New System.Drawing.Size(172, 52)
        Me.OptChonIn.TabIndex = 0
        Me.OptChonIn.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Tổng hợp theo ngày"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Chi tiết theo chứng từ")})
        Me.OptChonIn.SelectedIndex = 0
        '
        'GroupControl3
        '
        Me.GroupControl3.Location = New System.Drawing.Point(268, 134)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(140, 76)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "Người ký"
        Me.GroupControl3.Controls.Add(Me.OptInNguoiKy)
        '
        'OptInNguoiKy
        '
        Me.OptInNguoiKy.Location = New System.Drawing.Point(10, 30)
        Me.OptInNguoiKy.Name = "OptInNguoiKy"
        Me.OptInNguoiKy.Size = New System.Drawing.Size(124, 20)
        Me.OptInNguoiKy.TabIndex = 0
        Me.OptInNguoiKy.Text = "In người ký"
        '
        'Prg
        '
        Me.Prg.Location = New System.Drawing.Point(12, 218)
        Me.Prg.Name = "Prg"
        Me.Prg.Size = New System.Drawing.Size(396, 14)
        Me.Prg.TabIndex = 5
        '
        'Cmd_In
        '
        Me.Cmd_In.Location = New System.Drawing.Point(238, 240)
        Me.Cmd_In.Name = "Cmd_In"
        Me.Cmd_In.Size = New System.Drawing.Size(82, 26)
        Me.Cmd_In.TabIndex = 6
        Me.Cmd_In.Text = "In"
        '
        'Cmd_Thoat
        '
        Me.Cmd_Thoat.Location = New System.Drawing.Point(326, 240)
        Me.Cmd_Thoat.Name = "Cmd_Thoat"
        Me.Cmd_Thoat.Size = New System.Drawing.Size(82, 26)
        Me.Cmd_Thoat.TabIndex = 7
        Me.Cmd_Thoat.Text = "Thoát"
        '
        'Tonghop_ngay
        '
        Me.ClientSize = New System.Drawing.Size(420, 278)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.Txt_TuSo)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.Txt_DenSo)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.Prg)
        Me.Controls.Add(Me.Cmd_In)
        Me.Controls.Add(Me.Cmd_Thoat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Tonghop_ngay"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tổng hợp theo ngày"
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
