Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DateRangeForm2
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
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : LblListDatabase = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        LabelControl3 = New LabelControl() : FromDateTextEdit = New TextEdit() : LabelControl4 = New LabelControl() : ToDateTextEdit = New TextEdit()
        Prg = New ProgressBarControl() : OkButton = New SimpleButton() : ExitButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "XỬ LÝ CHI PHÍ THEO KHOẢNG NGÀY"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 440, 80)
        GroupControl2.Text = "Thời gian"
        LblListDatabase.Location = New Point(10, 28)
        LblListDatabase.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(85, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        LabelControl3.Location = New Point(225, 28)
        LabelControl3.Text = "Từ ngày"
        FromDateTextEdit.Bounds = New Rectangle(300, 25, 110, 20)
        LabelControl4.Location = New Point(10, 56)
        LabelControl4.Text = "Đến ngày"
        ToDateTextEdit.Bounds = New Rectangle(85, 53, 110, 20)
        GroupControl2.Controls.AddRange(New Control() {LblListDatabase, MonthComboBox, LabelControl3, FromDateTextEdit, LabelControl4, ToDateTextEdit})
        Prg.Bounds = New Rectangle(12, 122, 440, 14)
        OkButton.Bounds = New Rectangle(282, 144, 80, 26)
        OkButton.Text = "Thực hiện"
        ExitButton.Bounds = New Rectangle(372, 144, 80, 26)
        ExitButton.Text = "Thoát"
        ClientSize = New Size(464, 180)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Xử lý chi phí theo khoảng ngày"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, Prg, OkButton, ExitButton})
        Name = "DateRangeForm2"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblListDatabase As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ToDateTextEdit As DevExpress.XtraEditors.TextEdit
End Class
