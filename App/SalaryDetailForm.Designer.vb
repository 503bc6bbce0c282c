Imports DevExpress.XtraEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalaryDetailForm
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
        CaptionLabel = New LabelControl() : FirstLabel = New UltraLabel() : CtuUnitCombo = New ComboBoxEdit() : CodeLabel = New UltraLabel()
        NameLabel = New UltraLabel() : UnitLabel = New UltraLabel() : SalaryCtuLabel = New LabelControl() : SalaryCtuEditor = New UltraNumericEditor()
        UltraLabel2 = New UltraLabel() : txt_hsqd = New UltraNumericEditor() : SalaryLabel = New LabelControl() : SalaryEditor = New UltraNumericEditor()
        ThirdLabel = New UltraLabel() : FourthLabel = New UltraLabel() : OkButton = New SimpleButton() : SecondaryButton = New SimpleButton()
        SuspendLayout()
        CaptionLabel.Location = New Point(12, 10) : CaptionLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        FirstLabel.Bounds = New Rectangle(12, 44, 90, 20) : FirstLabel.Text = "Nhân viên"
        CtuUnitCombo.Bounds = New Rectangle(110, 42, 120, 20)
        CodeLabel.Bounds = New Rectangle(240, 44, 80, 20)
        NameLabel.Bounds = New Rectangle(110, 68, 210, 20)
        UnitLabel.Bounds = New Rectangle(240, 92, 80, 20)
        ThirdLabel.Bounds = New Rectangle(12, 92, 90, 20) : ThirdLabel.Text = "Bộ phận"
        SalaryCtuLabel.Location = New Point(12, 122) : SalaryCtuLabel.Text = "Lương cơ bản"
        SalaryCtuEditor.Bounds = New Rectangle(110, 119, 120, 20)
        UltraLabel2.Bounds = New Rectangle(12, 148, 90, 20) : UltraLabel2.Text = "Hệ số"
        txt_hsqd.Bounds = New Rectangle(110, 146, 120, 20)
        SalaryLabel.Location = New Point(12, 176) : SalaryLabel.Text = "Lương"
        SalaryEditor.Bounds = New Rectangle(110, 173, 120, 20)
        FourthLabel.Bounds = New Rectangle(12, 200, 310, 20)
        OkButton.Bounds = New Rectangle(150, 226, 80, 26) : OkButton.Text = "Ghi"
        SecondaryButton.Bounds = New Rectangle(240, 226, 80, 26) : SecondaryButton.Text = "Thoát"
        ClientSize = New Size(334, 264)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Chi tiết lương"
        Controls.AddRange(New Control() {CaptionLabel, FirstLabel, CtuUnitCombo, CodeLabel, NameLabel, ThirdLabel, UnitLabel, SalaryCtuLabel, SalaryCtuEditor, UltraLabel2, txt_hsqd, SalaryLabel, SalaryEditor, FourthLabel, OkButton, SecondaryButton})
        Name = "SalaryDetailForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents SalaryCtuLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtuUnitCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SalaryCtuEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txt_hsqd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SalaryEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UnitLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthLabel As Infragistics.Win.Misc.UltraLabel
End Class
