<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CustomerCodeForm
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtMaSoDen_2 = New System.Windows.Forms.TextBox()
        Me.Txtmadi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdLayMaKH = New System.Windows.Forms.Button()
        Me.CmdCapNhatMaKH = New System.Windows.Forms.Button()
        Me.TxtMaSoDen_1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Cbo_KieuLayMa = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me._txtTenkh = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNvCai = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._txtCaiMoiNangCap = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me._txtAllThongTin = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Kiểu lấy mã"
        '
        'Cbo_KieuLayMa
        '
        Me.Cbo_KieuLayMa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_KieuLayMa.Items.AddRange(New Object() {"Mã phần cứng", "Mã máy", "Số sê-ri ổ đĩa", "Mã CPU"})
        Me.Cbo_KieuLayMa.Location = New System.Drawing.Point(130, 12)
        Me.Cbo_KieuLayMa.Name = "Cbo_KieuLayMa"
        Me.Cbo_KieuLayMa.Size = New System.Drawing.Size(300, 21)
        Me.Cbo_KieuLayMa.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Tên khách hàng"
        '
        '_txtTenkh
        '
        Me._txtTenkh.Location = New System.Drawing.Point(130, 39)
        Me._txtTenkh.Name = "_txtTenkh"
        Me._txtTenkh.Size = New System.Drawing.Size(300, 20)
        Me._txtTenkh.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Nhân viên cài"
        '
        'txtNvCai
        '
        Me.txtNvCai.Location = New System.Drawing.Point(130, 65)
        Me.txtNvCai.Name = "txtNvCai"
        Me.txtNvCai.Size = New System.Drawing.Size(300, 20)
        Me.txtNvCai.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Cài mới / Nâng cấp"
        '
        '_txtCaiMoiNangCap
        '
        Me._txtCaiMoiNangCap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._txtCaiMoiNangCap.Items.AddRange(New Object() {"Cài mới", "Nâng cấp"})
        Me._txtCaiMoiNangCap.Location = New System.Drawing.Point(130, 91)
        Me._txtCaiMoiNangCap.Name = "_txtCaiMoiNangCap"
        Me._txtCaiMoiNangCap.Size = New System.Drawing.Size(300, 21)
        Me._txtCaiMoiNangCap.TabIndex = 7
        '
        'CmdLayMaKH
        '
        Me.CmdLayMaKH.Location = New System.Drawing.Point(130, 118)
        Me.CmdLayMaKH.Name = "CmdLayMaKH"
        Me.CmdLayMaKH.Size = New System.Drawing.Size(145, 25)
        Me.CmdLayMaKH.TabIndex = 8
        Me.CmdLayMaKH.Text = "Lấy mã KH"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Mã khách hàng"
        '
        'Txtmadi
        '
        Me.Txtmadi.Location = New System.Drawing.Point(130, 149)
        Me.Txtmadi.Name = "Txtmadi"
        Me.Txtmadi.ReadOnly = True
        Me.Txtmadi.Size = New System.Drawing.Size(300, 20)
        Me.Txtmadi.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Thông tin gửi đi"
        '
        '_txtAllThongTin
        '
        Me._txtAllThongTin.Location = New System.Drawing.Point(130, 175)
        Me._txtAllThongTin.Multiline = True
        Me._txtAllThongTin.Name = "_txtAllThongTin"
        Me._txtAllThongTin.ReadOnly = True
        Me._txtAllThongTin.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._txtAllThongTin.Size = New System.Drawing.Size(300, 70)
        Me._txtAllThongTin.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 254)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Mã số đến"
        '
        'TxtMaSoDen_1
        '
        Me.TxtMaSoDen_1.Location = New System.Drawing.Point(130, 251)
        Me.TxtMaSoDen_1.Name = "TxtMaSoDen_1"
        Me.TxtMaSoDen_1.Size = New System.Drawing.Size(145, 20)
        Me.TxtMaSoDen_1.TabIndex = 14
        '
        'TxtMaSoDen_2
        '
        Me.TxtMaSoDen_2.Location = New System.Drawing.Point(285, 251)
        Me.TxtMaSoDen_2.Name = "TxtMaSoDen_2"
        Me.TxtMaSoDen_2.Size = New System.Drawing.Size(145, 20)
        Me.TxtMaSoDen_2.TabIndex = 15
        '
        'CmdCapNhatMaKH
        '
        Me.CmdCapNhatMaKH.Location = New System.Drawing.Point(130, 280)
        Me.CmdCapNhatMaKH.Name = "CmdCapNhatMaKH"
        Me.CmdCapNhatMaKH.Size = New System.Drawing.Size(145, 25)
        Me.CmdCapNhatMaKH.TabIndex = 16
        Me.CmdCapNhatMaKH.Text = "Cập nhật mã KH"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(285, 280)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 25)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Đăng nhập"
        '
        'CustomerCodeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 318)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Cbo_KieuLayMa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me._txtTenkh)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNvCai)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me._txtCaiMoiNangCap)
        Me.Controls.Add(Me.CmdLayMaKH)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txtmadi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._txtAllThongTin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtMaSoDen_1)
        Me.Controls.Add(Me.TxtMaSoDen_2)
        Me.Controls.Add(Me.CmdCapNhatMaKH)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "CustomerCodeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mã khách hàng"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TxtMaSoDen_2 As TextBox
    Friend WithEvents Txtmadi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CmdLayMaKH As Button
    Friend WithEvents CmdCapNhatMaKH As Button
    Friend WithEvents TxtMaSoDen_1 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Cbo_KieuLayMa As ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents _txtTenkh As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNvCai As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents _txtCaiMoiNangCap As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents _txtAllThongTin As TextBox
End Class
