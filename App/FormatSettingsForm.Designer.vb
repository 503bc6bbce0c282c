Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormatSettingsForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        LabelControl1 = New LabelControl() : _lbl_List_Database = New LabelControl() : _txt_KieuDinhDang = New ComboBoxEdit() : GroupControl2 = New GroupControl()
        LabelControl2 = New LabelControl() : Txt_PhanCachThapPhan = New TextEdit() : LabelControl3 = New LabelControl() : Txt_PhanCachNhom = New TextEdit()
        LabelControl4 = New LabelControl() : Txt_Format_Date = New TextEdit() : Cmd_OK = New SimpleButton() : Cmd_Thoat = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "ĐỊNH DẠNG SỐ VÀ NGÀY" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        _lbl_List_Database.Location = New Point(12, 42) : _lbl_List_Database.Text = "Kiểu định dạng"
        _txt_KieuDinhDang.Bounds = New Rectangle(120, 39, 200, 20)
        _txt_KieuDinhDang.Properties.Items.AddRange({"Việt Nam", "Quốc tế", "Tùy chọn"})
        GroupControl2.Bounds = New Rectangle(12, 68, 308, 104) : GroupControl2.Text = "Định dạng"
        LabelControl2.Location = New Point(10, 30) : LabelControl2.Text = "Phân cách thập phân" : Txt_PhanCachThapPhan.Bounds = New Rectangle(150, 27, 40, 20)
        LabelControl3.Location = New Point(10, 54) : LabelControl3.Text = "Phân cách nhóm số" : Txt_PhanCachNhom.Bounds = New Rectangle(150, 51, 40, 20)
        LabelControl4.Location = New Point(10, 78) : LabelControl4.Text = "Định dạng ngày" : Txt_Format_Date.Bounds = New Rectangle(150, 75, 140, 20)
        GroupControl2.Controls.AddRange(New Control() {LabelControl2, Txt_PhanCachThapPhan, LabelControl3, Txt_PhanCachNhom, LabelControl4, Txt_Format_Date})
        Cmd_OK.Bounds = New Rectangle(148, 180, 80, 26) : Cmd_OK.Text = "Đồng ý"
        Cmd_Thoat.Bounds = New Rectangle(240, 180, 80, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(332, 218)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Định dạng số và ngày"
        Controls.AddRange(New Control() {LabelControl1, _lbl_List_Database, _txt_KieuDinhDang, GroupControl2, Cmd_OK, Cmd_Thoat})
        Name = "FormatSettingsForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_OK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_PhanCachThapPhan As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Txt_PhanCachNhom As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Txt_Format_Date As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _txt_KieuDinhDang As DevExpress.XtraEditors.ComboBoxEdit
End Class
