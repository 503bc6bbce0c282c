Imports DevExpress.XtraEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FmFomat_Exel_4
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

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Opt_LoaiFile As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblBangHH As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdThoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmdPath As DevExpress.XtraEditors.SimpleButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Label4 = New Label() : GroupControl1 = New GroupControl() : LabelControl1 = New LabelControl() : LblBangHH = New LabelControl() : Opt_LoaiFile = New RadioGroup()
        GroupControl3 = New GroupControl() : TxtPath = New TextEdit() : CmdPath = New SimpleButton() : Prg = New ProgressBarControl()
        CmdOK = New SimpleButton() : CmdThoat = New SimpleButton()
        SuspendLayout()
        Label4.Bounds = New Rectangle(12, 8, 400, 24)
        Label4.Text = "XUẤT EXCEL THEO ĐỊNH DẠNG"
        Label4.Font = New Font("Tahoma", 11!, FontStyle.Bold)
        GroupControl1.Bounds = New Rectangle(12, 36, 400, 84)
        GroupControl1.Text = "Bảng và loại tệp"
        GroupControl1.Controls.AddRange(New Control() {LabelControl1, LblBangHH, Opt_LoaiFile})
        LabelControl1.Bounds = New Rectangle(10, 24, 40, 18)
        LabelControl1.Text = "Bảng"
        LblBangHH.Bounds = New Rectangle(60, 24, 320, 18)
        Opt_LoaiFile.Bounds = New Rectangle(10, 46, 380, 30)
        Opt_LoaiFile.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Excel 97-2003 (*.xls)"), New RadioGroupItem(1, "Excel XML (*.xml)")})
        GroupControl3.Bounds = New Rectangle(12, 126, 400, 52)
        GroupControl3.Text = "Tệp"
        GroupControl3.Controls.AddRange(New Control() {TxtPath, CmdPath})
        TxtPath.Bounds = New Rectangle(10, 22, 340, 21)
        CmdPath.Bounds = New Rectangle(356, 21, 34, 23)
        CmdPath.Text = "..."
        Prg.Bounds = New Rectangle(12, 186, 400, 14)
        CmdOK.Bounds = New Rectangle(242, 208, 80, 26)
        CmdOK.Text = "Xuất Excel"
        CmdThoat.Bounds = New Rectangle(332, 208, 80, 26)
        CmdThoat.Text = "Thoát"
        ClientSize = New Size(424, 244)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xuất Excel theo định dạng"
        Controls.AddRange(New Control() {Label4, GroupControl1, GroupControl3, Prg, CmdOK, CmdThoat})
        Name = "FmFomat_Exel_4"
        ResumeLayout(False)
    End Sub
End Class
