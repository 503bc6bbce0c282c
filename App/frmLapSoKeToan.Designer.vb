<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLapSoKeToan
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

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_ngay_in_so As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents txt_dstk_chiphi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Madmco As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Madmco_view As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lbl_Maytcp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Maytcp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Maytcp_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CheckEdit_Madmco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Maytcp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Matk As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Ma_ct As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_Ma_ct As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents txt_Ma_ct_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dsCot_gop As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cmd_ListAllCombo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_dsCot_In As DevExpress.XtraEditors.TextEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CboThang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_ngay_in_so = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tu_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_den_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_Matk = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_Matk = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.TxtMatk_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEdit_Matk = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_Madmco = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.txt_Madmco_view = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEdit_Madmco = New DevExpress.XtraEditors.CheckEdit()
        Me.lbl_Maytcp = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_Maytcp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.txt_Maytcp_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEdit_Maytcp = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_Ma_ct = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.txt_Ma_ct_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEdit_Ma_ct = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_dstk_chiphi = New DevExpress.XtraEditors.TextEdit()
        Me.Cmd_ListAllCombo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_dsCot_gop = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_dsCot_In = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Opt_chon_mau_in = New DevExpress.XtraEditors.RadioGroup()
        Me.Prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2.SuspendLayout()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Lập sổ kế toán"
        '
        'GroupControl2
        '
        Me.GroupControl2.Location = New System.Drawing.Point(12, 32)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(456, 84)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Kỳ dữ liệu"
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.CboThang)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txt_ngay_in_so)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.txt_tu_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txt_den_ngay)
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 28)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Tháng"
        '
        'CboThang
        '
        Me.CboThang.Location = New System.Drawing.Point(90, 25)
        Me.CboThang.Name = "CboThang"
        Me.CboThang.Size = New System.Drawing.Size(80, 20)
        Me.CboThang.TabIndex = 0
        Me.CboThang.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(250, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Ngày in"
        '
        'txt_ngay_in_so
        '
        Me.txt_ngay_in_so.Location = New System.Drawing.Point(330, 25)
        Me.txt_ngay_in_so.Name = "txt_ngay_in_so"
        Me.txt_ngay_in_so.Size = New System.Drawing.Size(110, 20)
        Me.txt_ngay_in_so.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 54)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Từ ngày"
        '
        'txt_tu_ngay
        '
        Me.txt_tu_ngay.Location = New System.Drawing.Point(90, 51)
        Me.txt_tu_ngay.Name = "txt_tu_ngay"
        Me.txt_tu_ngay.Size = New System.Drawing.Size(110, 20)
        Me.txt_tu_ngay.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(250, 54)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Đến ngày"
        '
        'txt_den_ngay
        '
        Me.txt_den_ngay.Location = New System.Drawing.Point(330, 51)
        Me.txt_den_ngay.Name = "txt_den_ngay"
        Me.txt_den_ngay.Size = New System.Drawing.Size(110, 20)
        Me.txt_den_ngay.TabIndex = 3
        '
        'lbl_Matk
        '
        Me.lbl_Matk.Location = New System.Drawing.Point(24, 128)
        Me.lbl_Matk.Name = "lbl_Matk"
        Me.lbl_Matk.Text = "Tài khoản"
        '
        'Txt_Matk
        '
        Me.Txt_Matk.Location = New System.Drawing.Point(110, 125)
        Me.Txt_Matk.Name = "Txt_Matk"
        Me.Txt_Matk.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Matk.TabIndex = 1
        Me.Txt_Matk.Properties.View = Me.TxtMatk_View
        '
        'TxtMatk_View
        '
        Me.TxtMatk_View.Name = "TxtMatk_View"
        '
        'CheckEdit_Matk
        '
        Me.CheckEdit_Matk.Location = New System.Drawing.Point(370, 125)
        Me.CheckEdit_Matk.Name = "CheckEdit_Matk"
        Me.CheckEdit_Matk.Size = New System.Drawing.Size(98, 20)
        Me.CheckEdit_Matk.TabIndex = 2
        Me.CheckEdit_Matk.Text = "Tất cả"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(24, 154)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Đơn vị"
        '
        'txt_Madmco
        '
        Me.txt_Madmco.Location = New System.Drawing.Point(110, 151)
        Me.txt_Madmco.Name = "txt_Madmco"
        Me.txt_Madmco.Size = New System.Drawing.Size(250, 20)
        Me.txt_Madmco.TabIndex = 3
        Me.txt_Madmco.Properties.View = Me.txt_Madmco_view
        '
        'txt_Madmco_view
        '
        Me.txt_Madmco_view.Name = "txt_Madmco_view"
        '
        'CheckEdit_Madmco
        '
        Me.CheckEdit_Madmco.Location = New System.Drawing.Point(370, 151)
        Me.CheckEdit_Madmco.Name = "CheckEdit_Madmco"
        Me.CheckEdit_Madmco.Size = New System.Drawing.Size(98, 20)
        Me.CheckEdit_Madmco.TabIndex = 4
        Me.CheckEdit_Madmco.Text = "Tất cả"
        '
        'lbl_Maytcp
        '
        Me.lbl_Maytcp.Location = New System.Drawing.Point(24, 180)
        Me.lbl_Maytcp.Name = "lbl_Maytcp"
        Me.lbl_Maytcp.Text = "Yếu tố CP"
        '
        'Txt_Maytcp
        '
        Me.Txt_Maytcp.Location = New System.Drawing.Point(110, 177)
        Me.Txt_Maytcp.Name = "Txt_Maytcp"
        Me.Txt_Maytcp.Size = New System.Drawing.Size(250, 20)
        Me.Txt_Maytcp.TabIndex = 5
        Me.Txt_Maytcp.Properties.View = Me.txt_Maytcp_View
        '
        'txt_Maytcp_View
        '
        Me.txt_Maytcp_View.Name = "txt_Maytcp_View"
        '
        'CheckEdit_Maytcp
        '
        Me.CheckEdit_Maytcp.Location = New System.Drawing.Point(370, 177)
        Me.CheckEdit_Maytcp.Name = "CheckEdit_Maytcp"
        Me.CheckEdit_Maytcp.Size = New System.Drawing.Size(98, 20)
        Me.CheckEdit_Maytcp.TabIndex = 6
        Me.CheckEdit_Maytcp.Text = "Tất cả"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(24, 206)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Text = "Loại chứng từ"
        '
        'txt_Ma_ct
        '
        Me.txt_Ma_ct.Location = New System.Drawing.Point(110, 203)
        Me.txt_Ma_ct.Name = "txt_Ma_ct"
        Me.txt_Ma_ct.Size = New System.Drawing.Size(250, 20)
        Me.txt_Ma_ct.TabIndex = 7
        Me.txt_Ma_ct.Properties.View = Me.txt_Ma_ct_View
        '
        'txt_Ma_ct_View
        '
        Me.txt_Ma_ct_View.Name = "txt_Ma_ct_View"
        '
        'CheckEdit_Ma_ct
        '
        Me.CheckEdit_Ma_ct.Location = New System.Drawing.Point(370, 203)
        Me.CheckEdit_Ma_ct.Name = "CheckEdit_Ma_ct"
        Me.CheckEdit_Ma_ct.Size = New System.Drawing.Size(98, 20)
        Me.CheckEdit_Ma_ct.TabIndex = 8
        Me.CheckEdit_Ma_ct.Text = "Tất cả"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(24, 232)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "TK chi phí"
        '
        'txt_dstk_chiphi
        '
        Me.txt_dstk_chiphi.Location = New System.Drawing.Point(110, 229)
        Me.txt_dstk_chiphi.Name = "txt_dstk_chiphi"
        Me.txt_dstk_chiphi.Size = New System.Drawing.Size(250, 20)
        Me.txt_dstk_chiphi.TabIndex = 9
        '
        'Cmd_ListAllCombo
        '
        Me.Cmd_ListAllCombo.Location = New System.Drawing.Point(370, 228)
        Me.Cmd_ListAllCombo.Name = "Cmd_ListAllCombo"
        Me.Cmd_ListAllCombo.Size = New System.Drawing.Size(98, 22)
        Me.Cmd_ListAllCombo.TabIndex = 10
        Me.Cmd_ListAllCombo.Text = "Liệt kê"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(24, 258)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Text = "Cột gộp"
        '
        'txt_dsCot_gop
        '
        Me.txt_dsCot_gop.Location = New System.Drawing.Point(110, 255)
        Me.txt_dsCot_gop.Name = "txt_dsCot_gop"
        Me.txt_dsCot_gop.Size = New System.Drawing.Size(358, 20)
        Me.txt_dsCot_gop.TabIndex = 11
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(24, 284)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Text = "Cột in"
        '
        'txt_dsCot_In
        '
        Me.txt_dsCot_In.Location = New System.Drawing.Point(110, 281)
        Me.txt_dsCot_In.Name = "txt_dsCot_In"
        Me.txt_dsCot_In.Size = New System.Drawing.Size(358, 20)
        Me.txt_dsCot_In.TabIndex = 12
        '
        'GroupControl1
        '
        Me.GroupControl1.Location = New System.Drawing.Point(12, 310)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(456, 128)
        Me.GroupControl1.TabIndex = 13
        Me.GroupControl1.Text = "Mẫu sổ"
        Me.GroupControl1.Controls.Add(Me.Opt_chon_mau_in)
        '
        'Opt_chon_mau_in
        '
        Me.Opt_chon_mau_in.Location = New System.Drawing.Point(6, 20)
        Me.Opt_chon_mau_in.Name = "Opt_chon_mau_in"
        Me.Opt_chon_mau_in.Size = New System.Drawing.Size(444, 102)
        Me.Opt_chon_mau_in.TabIndex = 0
        '
        'Prg
        '
        Me.Prg.Location = New System.Drawing.Point(12, 446)
        Me.Prg.Name = "Prg"
        Me.Prg.Size = New System.Drawing.Size(456, 14)
        Me.Prg.TabIndex = 14
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(298, 468)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(82, 26)
        Me.CmdOK.TabIndex = 15
        Me.CmdOK.Text = "Đồng ý"
        '
        'Cmd_Thoat
        '
        Me.Cmd_Thoat.Location = New System.Drawing.Point(386, 468)
        Me.Cmd_Thoat.Name = "Cmd_Thoat"
        Me.Cmd_Thoat.Size = New System.Drawing.Size(82, 26)
        Me.Cmd_Thoat.TabIndex = 16
        Me.Cmd_Thoat.Text = "Thoát"
        '
        'frmLapSoKeToan
        '
        Me.ClientSize = New System.Drawing.Size(480, 506)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.lbl_Matk)
        Me.Controls.Add(Me.Txt_Matk)
        Me.Controls.Add(Me.CheckEdit_Matk)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txt_Madmco)
        Me.Controls.Add(Me.CheckEdit_Madmco)
        Me.Controls.Add(Me.lbl_Maytcp)
        Me.Controls.Add(Me.Txt_Maytcp)
        Me.Controls.Add(Me.CheckEdit_Maytcp)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.txt_Ma_ct)
        Me.Controls.Add(Me.CheckEdit_Ma_ct)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txt_dstk_chiphi)
        Me.Controls.Add(Me.Cmd_ListAllCombo)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.txt_dsCot_gop)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.txt_dsCot_In)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.Prg)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.Cmd_Thoat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmLapSoKeToan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lập sổ kế toán"
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
