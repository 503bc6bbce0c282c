Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class AccountingClosingForm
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
        Label1 = New UltraLabel()
        GroupBox1 = New UltraGroupBox()
        Label2 = New UltraLabel()
        MonthCombo = New UltraComboEditor()
        Label6 = New UltraLabel()
        EndDateEditor = New UltraDateTimeEditor()
        GroupBox2 = New UltraGroupBox()
        OptionGroup = New UltraOptionSet()
        NoteLabel = New UltraLabel()
        ProgressBar = New UltraProgressBar()
        CloseAccountsButton = New UltraButton()
        ExitButton = New UltraButton()
        SuspendLayout()
        '
        'Label1
        '
        Label1.Location = New Point(12, 10)
        Label1.AutoSize = True
        Label1.Text = "KHOÁ SỔ KẾ TOÁN"
        Label1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        '
        'GroupBox1
        '
        GroupBox1.Bounds = New Rectangle(12, 36, 376, 84)
        GroupBox1.Text = "Kỳ khoá sổ"
        GroupBox1.Controls.AddRange(New Control() {Label2, MonthCombo, Label6, EndDateEditor})
        '
        'Label2
        '
        Label2.Location = New Point(12, 28)
        Label2.AutoSize = True
        Label2.Text = "Tháng"
        '
        'MonthCombo
        '
        MonthCombo.Bounds = New Rectangle(90, 25, 70, 21)
        MonthCombo.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        '
        'Label6
        '
        Label6.Location = New Point(12, 56)
        Label6.AutoSize = True
        Label6.Text = "Đến ngày"
        '
        'EndDateEditor
        '
        EndDateEditor.Bounds = New Rectangle(90, 53, 110, 21)
        '
        'GroupBox2
        '
        GroupBox2.Bounds = New Rectangle(12, 126, 376, 56)
        GroupBox2.Text = "Thao tác"
        GroupBox2.Controls.AddRange(New Control() {OptionGroup})
        '
        'OptionGroup
        '
        OptionGroup.Bounds = New Rectangle(12, 22, 350, 26)
        OptionGroup.Items.AddRange(New Infragistics.Win.ValueListItem() {New Infragistics.Win.ValueListItem(1, "Khoá sổ"), New Infragistics.Win.ValueListItem(0, "Mở khoá sổ")})
        '
        'NoteLabel
        '
        NoteLabel.Bounds = New Rectangle(12, 190, 376, 32)
        NoteLabel.Text = "Khoá sổ: chuyển số dư cuối kỳ sang kỳ sau; chứng từ đến ngày khoá sổ không còn sửa được."
        '
        'ProgressBar
        '
        ProgressBar.Bounds = New Rectangle(12, 226, 376, 14)
        '
        'CloseAccountsButton
        '
        CloseAccountsButton.Bounds = New Rectangle(218, 248, 80, 26)
        CloseAccountsButton.Text = "Thực hiện"
        '
        'ExitButton
        '
        ExitButton.Bounds = New Rectangle(308, 248, 80, 26)
        ExitButton.Text = "Thoát"
        '
        'AccountingClosingForm
        '
        ClientSize = New Size(400, 286)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Khoá sổ kế toán"
        Controls.AddRange(New Control() {Label1, GroupBox1, GroupBox2, NoteLabel, ProgressBar, CloseAccountsButton, ExitButton})
        Name = "AccountingClosingForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OptionGroup As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents GroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents EndDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthCombo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CloseAccountsButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GroupBox2 As Infragistics.Win.Misc.UltraGroupBox
End Class
