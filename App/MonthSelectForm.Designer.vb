Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonthSelectForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MonthComboBox As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ExitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Txt_tkno As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Label1 = New UltraLabel()
        Label6 = New UltraLabel()
        MonthComboBox = New UltraComboEditor()
        Label2 = New UltraLabel()
        Txt_tkno = New ComboBoxEdit()
        ProgressBar = New UltraProgressBar()
        OkButton = New SimpleButton()
        ExitButton = New SimpleButton()
        SuspendLayout()
        Label1.Bounds = New Rectangle(12, 10, 296, 20)
        Label1.Text = "CHỌN THÁNG"
        Label1.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        Label6.Bounds = New Rectangle(12, 44, 90, 20)
        Label6.Text = "Tháng"
        MonthComboBox.Bounds = New Rectangle(110, 41, 80, 21)
        MonthComboBox.DropDownStyle = ComboBoxStyle.DropDownList
        MonthComboBox.Items.AddRange(New Object() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12})
        Label2.Bounds = New Rectangle(12, 72, 90, 20)
        Label2.Text = "Tài khoản nợ"
        Txt_tkno.Bounds = New Rectangle(110, 69, 198, 21)
        ProgressBar.Bounds = New Rectangle(12, 102, 296, 18)
        OkButton.Bounds = New Rectangle(126, 130, 88, 26)
        OkButton.Text = "Đồng ý"
        ExitButton.Bounds = New Rectangle(220, 130, 88, 26)
        ExitButton.Text = "Thoát"
        AcceptButton = OkButton
        ClientSize = New Size(320, 168)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chọn tháng"
        Controls.AddRange(New Control() {Label1, Label6, MonthComboBox, Label2, Txt_tkno, ProgressBar, OkButton, ExitButton})
        Name = "MonthSelectForm"
        ResumeLayout(False)
    End Sub

End Class
