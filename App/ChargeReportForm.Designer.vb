<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChargeReportForm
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
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_chon_mau_in As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboThang As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_ngay_in_so As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_den_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_tu_ngay As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lbl_Matk As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Matk As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents TxtMatk_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents _txt_dstk_chiphi As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_Madmco As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Madmco_view As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lbl_Maytcp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Maytcp As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents _txt_Maytcp_View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CheckEdit_Madmco As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Maytcp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit_Matk As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.Opt_chon_mau_in = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.CboThang = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me._txt_ngay_in_so = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me._txt_den_ngay = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me._txt_tu_ngay = New DevExpress.XtraEditors.TextEdit()
        Me._lbl_Matk = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_Matk = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.TxtMatk_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_Thoat = New DevExpress.XtraEditors.SimpleButton()
        Me.Prg = New DevExpress.XtraEditors.ProgressBarControl()
        Me._txt_dstk_chiphi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me._txt_Madmco = New DevExpress.XtraEditors.GridLookUpEdit()
        Me._txt_Madmco_view = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._lbl_Maytcp = New DevExpress.XtraEditors.LabelControl()
        Me.Txt_Maytcp = New DevExpress.XtraEditors.GridLookUpEdit()
        Me._txt_Maytcp_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEdit_Madmco = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Maytcp = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit_Matk = New DevExpress.XtraEditors.CheckEdit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New Point(12, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "SỔ CHI PHÍ PHÂN BỔ THEO THÁNG"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.Opt_chon_mau_in)
        Me.GroupControl1.Location = New Point(12, 36)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New Size(536, 60)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Mẫu in"
        '
        'Opt_chon_mau_in
        '
        Me.Opt_chon_mau_in.Location = New Point(8, 24)
        Me.Opt_chon_mau_in.Name = "Opt_chon_mau_in"
        Me.Opt_chon_mau_in.Size = New Size(520, 28)
        Me.Opt_chon_mau_in.TabIndex = 0
        Me.Opt_chon_mau_in.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Mẫu tổng hợp"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Mẫu chi tiết")})
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.CboThang)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me._txt_ngay_in_so)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me._txt_tu_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me._txt_den_ngay)
        Me.GroupControl2.Controls.Add(Me.LabelControl8)
        Me.GroupControl2.Controls.Add(Me._txt_Madmco)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_Madmco)
        Me.GroupControl2.Controls.Add(Me._lbl_Maytcp)
        Me.GroupControl2.Controls.Add(Me.Txt_Maytcp)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_Maytcp)
        Me.GroupControl2.Controls.Add(Me._lbl_Matk)
        Me.GroupControl2.Controls.Add(Me.Txt_Matk)
        Me.GroupControl2.Controls.Add(Me.CheckEdit_Matk)
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me._txt_dstk_chiphi)
        Me.GroupControl2.Location = New Point(12, 102)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New Size(536, 250)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Điều kiện"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New Point(12, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Tháng"
        '
        'CboThang
        '
        Me.CboThang.Location = New Point(110, 27)
        Me.CboThang.Name = "CboThang"
        Me.CboThang.Size = New Size(80, 20)
        Me.CboThang.TabIndex = 1
        Me.CboThang.Properties.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12})
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New Point(280, 30)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Ngày in sổ"
        '
        '_txt_ngay_in_so
        '
        Me._txt_ngay_in_so.Location = New Point(370, 27)
        Me._txt_ngay_in_so.Name = "_txt_ngay_in_so"
        Me._txt_ngay_in_so.Size = New Size(100, 20)
        Me._txt_ngay_in_so.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New Point(12, 58)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Từ ngày"
        '
        '_txt_tu_ngay
        '
        Me._txt_tu_ngay.Location = New Point(110, 55)
        Me._txt_tu_ngay.Name = "_txt_tu_ngay"
        Me._txt_tu_ngay.Size = New Size(100, 20)
        Me._txt_tu_ngay.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New Point(280, 58)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Đến ngày"
        '
        '_txt_den_ngay
        '
        Me._txt_den_ngay.Location = New Point(370, 55)
        Me._txt_den_ngay.Name = "_txt_den_ngay"
        Me._txt_den_ngay.Size = New Size(100, 20)
        Me._txt_den_ngay.TabIndex = 7
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New Point(12, 88)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Text = "Cơ quan"
        '
        '_txt_Madmco
        '
        Me._txt_Madmco.Location = New Point(110, 85)
        Me._txt_Madmco.Name = "_txt_Madmco"
        Me._txt_Madmco.Size = New Size(200, 20)
        Me._txt_Madmco.TabIndex = 9
        Me._txt_Madmco.Properties.View = Me._txt_Madmco_view
        '
        '_txt_Madmco_view
        '
        Me._txt_Madmco_view.Name = "_txt_Madmco_view"
        '
        'CheckEdit_Madmco
        '
        Me.CheckEdit_Madmco.Location = New Point(320, 86)
        Me.CheckEdit_Madmco.Name = "CheckEdit_Madmco"
        Me.CheckEdit_Madmco.Size = New Size(100, 19)
        Me.CheckEdit_Madmco.TabIndex = 10
        Me.CheckEdit_Madmco.Text = "Tất cả"
        '
        '_lbl_Maytcp
        '
        Me._lbl_Maytcp.Location = New Point(12, 118)
        Me._lbl_Maytcp.Name = "_lbl_Maytcp"
        Me._lbl_Maytcp.Text = "Máy"
        '
        'Txt_Maytcp
        '
        Me.Txt_Maytcp.Location = New Point(110, 115)
        Me.Txt_Maytcp.Name = "Txt_Maytcp"
        Me.Txt_Maytcp.Size = New Size(200, 20)
        Me.Txt_Maytcp.TabIndex = 12
        Me.Txt_Maytcp.Properties.View = Me._txt_Maytcp_View
        '
        '_txt_Maytcp_View
        '
        Me._txt_Maytcp_View.Name = "_txt_Maytcp_View"
        '
        'CheckEdit_Maytcp
        '
        Me.CheckEdit_Maytcp.Location = New Point(320, 116)
        Me.CheckEdit_Maytcp.Name = "CheckEdit_Maytcp"
        Me.CheckEdit_Maytcp.Size = New Size(100, 19)
        Me.CheckEdit_Maytcp.TabIndex = 13
        Me.CheckEdit_Maytcp.Text = "Tất cả"
        '
        '_lbl_Matk
        '
        Me._lbl_Matk.Location = New Point(12, 148)
        Me._lbl_Matk.Name = "_lbl_Matk"
        Me._lbl_Matk.Text = "Tài khoản"
        '
        'Txt_Matk
        '
        Me.Txt_Matk.Location = New Point(110, 145)
        Me.Txt_Matk.Name = "Txt_Matk"
        Me.Txt_Matk.Size = New Size(200, 20)
        Me.Txt_Matk.TabIndex = 15
        Me.Txt_Matk.Properties.View = Me.TxtMatk_View
        '
        'TxtMatk_View
        '
        Me.TxtMatk_View.Name = "TxtMatk_View"
        '
        'CheckEdit_Matk
        '
        Me.CheckEdit_Matk.Location = New Point(320, 146)
        Me.CheckEdit_Matk.Name = "CheckEdit_Matk"
        Me.CheckEdit_Matk.Size = New Size(100, 19)
        Me.CheckEdit_Matk.TabIndex = 16
        Me.CheckEdit_Matk.Text = "Tất cả"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New Point(12, 178)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "DS TK chi phí"
        '
        '_txt_dstk_chiphi
        '
        Me._txt_dstk_chiphi.Location = New Point(110, 175)
        Me._txt_dstk_chiphi.Name = "_txt_dstk_chiphi"
        Me._txt_dstk_chiphi.Size = New Size(410, 20)
        Me._txt_dstk_chiphi.TabIndex = 18
        '
        'Prg
        '
        Me.Prg.Location = New Point(12, 366)
        Me.Prg.Name = "Prg"
        Me.Prg.Size = New Size(300, 20)
        Me.Prg.TabIndex = 3
        Me.Prg.Properties.Maximum = 1000
        '
        'CmdOK
        '
        Me.CmdOK.Location = New Point(330, 362)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New Size(100, 28)
        Me.CmdOK.TabIndex = 4
        Me.CmdOK.Text = "Thực hiện"
        '
        'Cmd_Thoat
        '
        Me.Cmd_Thoat.Location = New Point(448, 362)
        Me.Cmd_Thoat.Name = "Cmd_Thoat"
        Me.Cmd_Thoat.Size = New Size(100, 28)
        Me.Cmd_Thoat.TabIndex = 5
        Me.Cmd_Thoat.Text = "Thoát"
        '
        'ChargeReportForm
        '
        Me.ClientSize = New Size(560, 420)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.Prg)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.Cmd_Thoat)
        Me.KeyPreview = True
        Me.Name = "ChargeReportForm"
        Me.Text = "Sổ chi phí phân bổ theo tháng"
        Me.ResumeLayout(False)
    End Sub

End Class
