Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountEntryForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        FirstLabel = New UltraLabel() : DiscountCombo = New UltraCombo() : SecondLabel = New UltraLabel() : FirstCombo = New UltraCombo()
        ThirdLabel = New UltraLabel() : SecondCombo = New UltraCombo() : UltraLabel4 = New UltraLabel() : FirstEditor = New UltraNumericEditor()
        FifthLabel = New UltraLabel() : SecondEditor = New UltraNumericEditor() : SixthLabel = New UltraLabel() : ThirdEditor = New UltraNumericEditor()
        SeventhLabel = New UltraLabel() : FourthEditor = New UltraNumericEditor() : UltraLabel8 = New UltraLabel() : FifthEditor = New UltraNumericEditor()
        NinthLabel = New UltraLabel() : UltraNumericEditor6 = New UltraNumericEditor() : TenthLabel = New UltraLabel() : OpenButton = New UltraButton()
        SuspendLayout()
        FirstLabel.Bounds = New Rectangle(12, 15, 100, 18) : FirstLabel.Text = "Đối tượng"
        DiscountCombo.Bounds = New Rectangle(120, 12, 120, 20)
        SecondLabel.Bounds = New Rectangle(12, 41, 100, 18) : SecondLabel.Text = "Mặt hàng"
        FirstCombo.Bounds = New Rectangle(120, 38, 120, 20)
        ThirdLabel.Bounds = New Rectangle(12, 67, 100, 18) : ThirdLabel.Text = "Nhóm giá"
        SecondCombo.Bounds = New Rectangle(120, 64, 120, 20)
        UltraLabel4.Bounds = New Rectangle(12, 97, 100, 18) : UltraLabel4.Text = "Số lượng"
        FirstEditor.Bounds = New Rectangle(120, 94, 100, 20)
        FifthLabel.Bounds = New Rectangle(230, 97, 80, 18) : FifthLabel.Text = "Đơn giá"
        SecondEditor.Bounds = New Rectangle(315, 94, 110, 20)
        SixthLabel.Bounds = New Rectangle(12, 123, 100, 18) : SixthLabel.Text = "Thành tiền"
        ThirdEditor.Bounds = New Rectangle(120, 120, 100, 20) : ThirdEditor.ReadOnly = True
        SeventhLabel.Bounds = New Rectangle(230, 123, 80, 18) : SeventhLabel.Text = "% chiết khấu"
        FourthEditor.Bounds = New Rectangle(315, 120, 110, 20)
        UltraLabel8.Bounds = New Rectangle(12, 149, 100, 18) : UltraLabel8.Text = "Tiền chiết khấu"
        FifthEditor.Bounds = New Rectangle(120, 146, 100, 20) : FifthEditor.ReadOnly = True
        NinthLabel.Bounds = New Rectangle(230, 149, 80, 18) : NinthLabel.Text = "Còn phải trả"
        UltraNumericEditor6.Bounds = New Rectangle(315, 146, 110, 20) : UltraNumericEditor6.ReadOnly = True
        TenthLabel.Bounds = New Rectangle(12, 180, 410, 36) : TenthLabel.Text = "Chọn đối tượng, mặt hàng, nhóm giá; Đồng ý đưa % chiết khấu về đối tượng."
        OpenButton.Bounds = New Rectangle(345, 230, 80, 26) : OpenButton.Text = "Đồng ý"
        ClientSize = New Size(440, 270)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Tính chiết khấu"
        Controls.AddRange(New Control() {FirstLabel, DiscountCombo, SecondLabel, FirstCombo, ThirdLabel, SecondCombo, UltraLabel4, FirstEditor, FifthLabel, SecondEditor, SixthLabel, ThirdEditor, SeventhLabel, FourthEditor, UltraLabel8, FifthEditor, NinthLabel, UltraNumericEditor6, TenthLabel, OpenButton})
        Name = "DiscountEntryForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SecondEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SecondLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DiscountCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FifthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FirstCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents ThirdEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SixthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents SeventhLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SecondCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents FifthEditor As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NinthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraNumericEditor6 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TenthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
End Class
