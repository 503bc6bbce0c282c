Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm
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

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CmdLuuRaFile As System.Windows.Forms.Button
    Friend WithEvents TxtPath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtTenDaTaBase As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtTenbang As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents CmdHelp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        UltraGroupBox1 = New UltraGroupBox() : Label5 = New Label() : Label1 = New Label() : TxtTenbang = New TextBox() : Label2 = New Label() : TxtTenDaTaBase = New TextBox()
        Label3 = New Label() : TxtPath = New TextBox() : CmdLuuRaFile = New Button() : Prg = New UltraProgressBar()
        CmdOK = New UltraButton() : CmdHelp = New UltraButton() : CmdThoat = New UltraButton()
        SuspendLayout()
        Label5.Bounds = New Rectangle(12, 8, 420, 24)
        Label5.Text = "XUẤT DỮ LIỆU RA TỆP"
        Label5.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        UltraGroupBox1.Bounds = New Rectangle(12, 36, 420, 106)
        UltraGroupBox1.Controls.AddRange(New Control() {Label1, TxtTenbang, Label2, TxtTenDaTaBase, Label3, TxtPath, CmdLuuRaFile})
        Label1.Bounds = New Rectangle(10, 20, 90, 18)
        Label1.Text = "Tên bảng"
        TxtTenbang.Bounds = New Rectangle(100, 17, 200, 21)
        Label2.Bounds = New Rectangle(10, 46, 90, 18)
        Label2.Text = "Cơ sở dữ liệu"
        TxtTenDaTaBase.Bounds = New Rectangle(100, 43, 200, 21)
        Label3.Bounds = New Rectangle(10, 72, 90, 18)
        Label3.Text = "Tệp (.txt, .csv, .xml)"
        TxtPath.Bounds = New Rectangle(100, 69, 270, 21)
        CmdLuuRaFile.Bounds = New Rectangle(376, 68, 34, 23)
        CmdLuuRaFile.Text = "..."
        Prg.Bounds = New Rectangle(12, 150, 420, 14)
        CmdHelp.Bounds = New Rectangle(172, 172, 80, 26)
        CmdHelp.Text = "Trợ giúp"
        CmdOK.Bounds = New Rectangle(262, 172, 80, 26)
        CmdOK.Text = "Xuất"
        CmdThoat.Bounds = New Rectangle(352, 172, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(444, 208)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xuất dữ liệu ra tệp"
        Controls.AddRange(New Control() {Label5, UltraGroupBox1, Prg, CmdHelp, CmdOK, CmdThoat})
        Name = "ExportForm"
        ResumeLayout(False)
    End Sub
End Class
