<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ServerSelectDialog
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.CmdThoat = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.CmdList = New Infragistics.Win.Misc.UltraButton()
        Me.Txt_Ten_Server = New System.Windows.Forms.ComboBox()
        Me.Lst_database = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SuspendLayout()
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(196, 246)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(85, 26)
        Me.CmdOK.TabIndex = 3
        Me.CmdOK.Text = "Đồng ý"
        '
        'CmdThoat
        '
        Me.CmdThoat.Location = New System.Drawing.Point(287, 246)
        Me.CmdThoat.Name = "CmdThoat"
        Me.CmdThoat.Size = New System.Drawing.Size(85, 26)
        Me.CmdThoat.TabIndex = 4
        Me.CmdThoat.Text = "Thoát"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 15)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(80, 18)
        Me.UltraLabel1.TabIndex = 5
        Me.UltraLabel1.Text = "Tên máy chủ"
        '
        'CmdList
        '
        Me.CmdList.Location = New System.Drawing.Point(287, 10)
        Me.CmdList.Name = "CmdList"
        Me.CmdList.Size = New System.Drawing.Size(85, 24)
        Me.CmdList.TabIndex = 1
        Me.CmdList.Text = "Liệt kê"
        '
        'Txt_Ten_Server
        '
        Me.Txt_Ten_Server.Location = New System.Drawing.Point(98, 12)
        Me.Txt_Ten_Server.Name = "Txt_Ten_Server"
        Me.Txt_Ten_Server.Size = New System.Drawing.Size(183, 21)
        Me.Txt_Ten_Server.TabIndex = 0
        '
        'Lst_database
        '
        Me.Lst_database.Location = New System.Drawing.Point(10, 20)
        Me.Lst_database.Name = "Lst_database"
        Me.Lst_database.Size = New System.Drawing.Size(340, 160)
        Me.Lst_database.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lst_database)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 192)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cơ sở dữ liệu"
        '
        'ServerSelectDialog
        '
        Me.ClientSize = New System.Drawing.Size(384, 284)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.CmdThoat)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.CmdList)
        Me.Controls.Add(Me.Txt_Ten_Server)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "ServerSelectDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chọn máy chủ và cơ sở dữ liệu"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdList As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Txt_Ten_Server As System.Windows.Forms.ComboBox
    Friend WithEvents Lst_database As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
