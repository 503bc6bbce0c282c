Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplementDialog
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
        LabelControl1 = New LabelControl() : GroupControl2 = New GroupControl() : ListDatabaseLabel = New LabelControl() : MonthComboBox = New ComboBoxEdit()
        DocumentDateLabel = New LabelControl() : FromDateEdit = New TextEdit() : LabelControl8 = New LabelControl() : ToDateEdit = New TextEdit()
        GroupControl1 = New GroupControl() : SupplementTypeGroup = New RadioGroup() : Prg = New ProgressBarControl() : OkButton = New SimpleButton()
        CancelButton = New SimpleButton()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10)
        LabelControl1.Text = "BỔ SUNG CHỨNG TỪ PHÂN BỔ"
        LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        GroupControl2.Bounds = New Rectangle(12, 36, 440, 80)
        GroupControl2.Text = "Thời gian"
        ListDatabaseLabel.Location = New Point(10, 28)
        ListDatabaseLabel.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(85, 25, 60, 20)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        DocumentDateLabel.Location = New Point(225, 28)
        DocumentDateLabel.Text = "Từ ngày"
        FromDateEdit.Bounds = New Rectangle(300, 25, 110, 20)
        LabelControl8.Location = New Point(10, 56)
        LabelControl8.Text = "Đến ngày"
        ToDateEdit.Bounds = New Rectangle(85, 53, 110, 20)
        GroupControl2.Controls.AddRange(New Control() {ListDatabaseLabel, MonthComboBox, DocumentDateLabel, FromDateEdit, LabelControl8, ToDateEdit})
        GroupControl1.Bounds = New Rectangle(12, 122, 440, 72)
        GroupControl1.Text = "Cách bổ sung"
        GroupControl1.Controls.Add(SupplementTypeGroup)
        SupplementTypeGroup.Bounds = New Rectangle(10, 22, 420, 46)
        SupplementTypeGroup.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Bổ sung phần chưa phân bổ"), New RadioGroupItem(1, "Xoá và phân bổ lại")})
        SupplementTypeGroup.SelectedIndex = 0
        Prg.Bounds = New Rectangle(12, 198, 440, 14)
        OkButton.Bounds = New Rectangle(282, 220, 80, 26)
        OkButton.Text = "Thực hiện"
        CancelButton.Bounds = New Rectangle(372, 220, 80, 26)
        CancelButton.Text = "Thoát"
        ClientSize = New Size(464, 256)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Bổ sung chứng từ phân bổ"
        Controls.AddRange(New Control() {LabelControl1, GroupControl2, GroupControl1, Prg, OkButton, CancelButton})
        Name = "SupplementDialog"
        ResumeLayout(False)
    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListDatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prg As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SupplementTypeGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
End Class
