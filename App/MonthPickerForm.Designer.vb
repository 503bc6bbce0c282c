Partial Class MonthPickerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblThang As System.Windows.Forms.Label
    Friend WithEvents LblTieuDeSo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdThoat As System.Windows.Forms.Button
    Friend WithEvents TxtThang As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboMaCT As System.Windows.Forms.ComboBox
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LblTieuDeSo = New Label()
        Panel1 = New Panel()
        LblThang = New Label()
        TxtThang = New ComboBox()
        Label1 = New Label()
        CboMaCT = New ComboBox()
        Prg = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        CmdOK = New Button()
        CmdThoat = New Button()
        Panel1.SuspendLayout()
        SuspendLayout()
        LblTieuDeSo.Bounds = New Rectangle(12, 10, 296, 20)
        LblTieuDeSo.Text = "CHỌN THÁNG"
        LblTieuDeSo.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        Panel1.Bounds = New Rectangle(12, 36, 296, 70)
        Panel1.BorderStyle = BorderStyle.FixedSingle
        LblThang.Bounds = New Rectangle(8, 10, 90, 20)
        LblThang.Text = "Tháng"
        TxtThang.Bounds = New Rectangle(104, 7, 80, 21)
        TxtThang.DropDownStyle = ComboBoxStyle.DropDownList
        Label1.Bounds = New Rectangle(8, 38, 90, 20)
        Label1.Text = "Mã chứng từ"
        CboMaCT.Bounds = New Rectangle(104, 35, 180, 21)
        CboMaCT.DropDownStyle = ComboBoxStyle.DropDownList
        Panel1.Controls.AddRange(New Control() {LblThang, TxtThang, Label1, CboMaCT})
        Prg.Bounds = New Rectangle(12, 114, 296, 18)
        CmdOK.Bounds = New Rectangle(126, 142, 88, 26)
        CmdOK.Text = "Đồng ý"
        CmdThoat.Bounds = New Rectangle(220, 142, 88, 26)
        CmdThoat.Text = "Thoát"
        AcceptButton = CmdOK
        ClientSize = New Size(320, 180)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn tháng"
        Controls.AddRange(New Control() {LblTieuDeSo, Panel1, Prg, CmdOK, CmdThoat})
        Name = "MonthPickerForm"
        Panel1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
