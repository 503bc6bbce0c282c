Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ObjectUpdateForm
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
        MainGroupBox = New UltraGroupBox() : FirstLabel = New UltraLabel() : TxtMADTGT = New UltraTextEditor() : SecondLabel = New UltraLabel()
        ObjectNameEditor = New UltraTextEditor() : ThirdLabel = New UltraLabel() : AccountEditor = New UltraTextEditor() : FourthLabel = New UltraLabel()
        PostingDateEditor = New UltraDateTimeEditor() : FifthLabel = New UltraLabel() : UpdateButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        MainGroupBox.Bounds = New Rectangle(10, 10, 380, 130) : MainGroupBox.Text = "Đối tượng giá thành"
        MainGroupBox.Controls.AddRange(New Control() {FirstLabel, TxtMADTGT, SecondLabel, ObjectNameEditor, ThirdLabel, AccountEditor, FourthLabel, PostingDateEditor})
        FirstLabel.Bounds = New Rectangle(12, 25, 100, 18) : FirstLabel.Text = "Mã đối tượng"
        TxtMADTGT.Bounds = New Rectangle(120, 22, 120, 20)
        SecondLabel.Bounds = New Rectangle(12, 50, 100, 18) : SecondLabel.Text = "Tên đối tượng"
        ObjectNameEditor.Bounds = New Rectangle(120, 47, 245, 20)
        ThirdLabel.Bounds = New Rectangle(12, 75, 100, 18) : ThirdLabel.Text = "Tài khoản"
        AccountEditor.Bounds = New Rectangle(120, 72, 120, 20)
        FourthLabel.Bounds = New Rectangle(12, 100, 100, 18) : FourthLabel.Text = "Ngày"
        PostingDateEditor.Bounds = New Rectangle(120, 97, 120, 20)
        FifthLabel.Bounds = New Rectangle(12, 152, 200, 18) : FifthLabel.Text = "Mã đã có thì sửa, chưa có thì thêm"
        UpdateButton.Bounds = New Rectangle(220, 150, 80, 26) : UpdateButton.Text = "Cập nhật"
        ExitButton.Bounds = New Rectangle(310, 150, 80, 26) : ExitButton.Text = "Thoát"
        ClientSize = New Size(400, 190)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục đối tượng giá thành"
        Controls.AddRange(New Control() {MainGroupBox, FifthLabel, UpdateButton, ExitButton})
        Name = "ObjectUpdateForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SecondLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtMADTGT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PostingDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents AccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FifthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ObjectNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
