Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class TaxDeclarationPrintForm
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
        PeriodGroup = New GroupControl() : PeriodLabel = New LabelControl() : PrintDateEdit = New TextEdit() : PrintDateLabel = New LabelControl() : ToDateEdit = New TextEdit()
        EightLabel = New LabelControl() : lbl_List_Database = New LabelControl() : MonthComboBox = New ComboBoxEdit() : FromDateEdit = New TextEdit() : OptionsGroup = New GroupControl()
        CurrencyRadio = New RadioGroup() : LanguageGroup = New GroupControl() : LanguageRadio = New RadioGroup() : LabelControl1 = New LabelControl() : PrintStyleGroup = New GroupControl()
        PrintStyleRadio = New RadioGroup() : SixGroup = New GroupControl() : Cmd_Thoat = New SimpleButton() : PrintButton = New SimpleButton() : UpToHtkkCheck = New CheckEdit()
        CumulativeCheck = New CheckEdit() : ProgressBar = New ProgressBarControl() : PrevYearCheck = New CheckEdit() : ThreeLabel = New LabelControl() : IdComboBox = New ComboBoxEdit()
        FourLabel = New LabelControl() : DeclarationComboBox = New ComboBoxEdit() : UpdateNextYearCheck = New CheckEdit() : PrintAllDetailsCheck = New CheckEdit()
        SuspendLayout()
        LabelControl1.Location = New Point(12, 10) : LabelControl1.Text = "IN TỜ KHAI THUẾ" : LabelControl1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        VcRow(Me, 12, 36, ThreeLabel, 60, "Tờ khai", DeclarationComboBox, 220, Nothing, FourLabel, 30, "Lần", IdComboBox, 110, Nothing)
        DeclarationComboBox.Properties.Items.AddRange(New Object() {"Tờ khai thuế GTGT (01/GTGT)"})
        IdComboBox.Properties.Items.AddRange(New Object() {"Lần đầu", "Bổ sung lần 1", "Bổ sung lần 2"})
        PeriodGroup.Bounds = New Rectangle(12, 62, 448, 76) : PeriodGroup.Text = "Thời gian"
        VcRow(PeriodGroup, 8, 22, lbl_List_Database, 50, "Tháng", MonthComboBox, 50, Nothing, PeriodLabel, 50, "Từ ngày", FromDateEdit, 80, Nothing, EightLabel, 30, "đến", ToDateEdit, 80, Nothing)
        VcRow(PeriodGroup, 8, 48, PrintDateLabel, 50, "Ngày in", PrintDateEdit, 80, Nothing)
        MonthComboBox.Properties.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        OptionsGroup.Bounds = New Rectangle(12, 144, 146, 70) : OptionsGroup.Text = "Tiền tệ" : OptionsGroup.Controls.Add(CurrencyRadio)
        CurrencyRadio.Bounds = New Rectangle(6, 18, 134, 46) : CurrencyRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "VNĐ"), New RadioGroupItem(1, "Ngoại tệ")})
        LanguageGroup.Bounds = New Rectangle(163, 144, 146, 70) : LanguageGroup.Text = "Ngôn ngữ" : LanguageGroup.Controls.Add(LanguageRadio)
        LanguageRadio.Bounds = New Rectangle(6, 18, 134, 46) : LanguageRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Tiếng Việt"), New RadioGroupItem(1, "Tiếng Anh")})
        PrintStyleGroup.Bounds = New Rectangle(314, 144, 146, 70) : PrintStyleGroup.Text = "Kiểu in" : PrintStyleGroup.Controls.Add(PrintStyleRadio)
        PrintStyleRadio.Bounds = New Rectangle(6, 18, 134, 46) : PrintStyleRadio.Properties.Items.AddRange(New RadioGroupItem() {New RadioGroupItem(0, "Xem trước"), New RadioGroupItem(1, "In ngay")})
        SixGroup.Bounds = New Rectangle(12, 220, 448, 96) : SixGroup.Text = "Tuỳ chọn"
        VcRow(SixGroup, 8, 20, CumulativeCheck, 210, "In luỹ kế từ đầu năm", PrevYearCheck, 210, "Cùng kỳ năm trước")
        VcRow(SixGroup, 8, 44, PrintAllDetailsCheck, 210, "In cả chỉ tiêu bằng 0", UpToHtkkCheck, 210, "Cập nhật lên HTKK")
        VcRow(SixGroup, 8, 68, UpdateNextYearCheck, 210, "Chuyển sang năm sau")
        ProgressBar.Bounds = New Rectangle(12, 322, 448, 14)
        PrintButton.Bounds = New Rectangle(280, 342, 86, 26) : PrintButton.Text = "In"
        Cmd_Thoat.Bounds = New Rectangle(374, 342, 86, 26) : Cmd_Thoat.Text = "Thoát"
        ClientSize = New Size(472, 380)
        Controls.AddRange(New Control() {LabelControl1, PeriodGroup, OptionsGroup, LanguageGroup, PrintStyleGroup, SixGroup, ProgressBar, PrintButton, Cmd_Thoat})
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "In tờ khai thuế"
        Name = "TaxDeclarationPrintForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrintDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbl_List_Database As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CurrencyRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LanguageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LanguageRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintStyleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintStyleRadio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SixGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Cmd_Thoat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpToHtkkCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CumulativeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrevYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThreeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FourLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DeclarationComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents UpdateNextYearCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrintAllDetailsCheck As DevExpress.XtraEditors.CheckEdit
End Class
