Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BankAccountForm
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
        BankGroupBox = New UltraGroupBox() : UnitCodeLabel = New Label() : UnitCodeCombo = New UltraCombo() : UnitNameLabel = New Label()
        UnitNameTextBox = New UltraTextEditor() : BankNameLabel = New Label() : TxtTenNHNO = New UltraTextEditor() : BankAccountLabel = New Label()
        BankAccountTextBox = New UltraTextEditor() : UnitCodeNtLabel = New Label() : UnitCodeNtCombo = New UltraCombo() : UnitNameNtLabel = New Label()
        UnitNameNtTextBox = New UltraTextEditor() : Lbltennh_Co = New Label() : BankNameCoTextBox = New UltraTextEditor() : BankAccountCoLabel = New Label()
        TxtTKNHCO = New UltraTextEditor() : SaveButton = New UltraButton()
        SuspendLayout()
        BankGroupBox.Bounds = New Rectangle(10, 10, 540, 195) : BankGroupBox.Text = "Tài khoản ngân hàng"
        BankGroupBox.Controls.AddRange(New Control() {UnitCodeLabel, UnitCodeCombo, UnitNameLabel, UnitNameTextBox, BankNameLabel, TxtTenNHNO, BankAccountLabel, BankAccountTextBox, UnitCodeNtLabel, UnitCodeNtCombo, UnitNameNtLabel, UnitNameNtTextBox, Lbltennh_Co, BankNameCoTextBox, BankAccountCoLabel, TxtTKNHCO})
        UnitCodeLabel.Bounds = New Rectangle(12, 25, 110, 18) : UnitCodeLabel.Text = "Đơn vị trả tiền"
        UnitCodeCombo.Bounds = New Rectangle(125, 22, 120, 20)
        UnitNameLabel.Bounds = New Rectangle(255, 25, 40, 18) : UnitNameLabel.Text = "Tên"
        UnitNameTextBox.Bounds = New Rectangle(300, 22, 225, 20)
        BankNameLabel.Bounds = New Rectangle(12, 50, 110, 18) : BankNameLabel.Text = "Ngân hàng"
        TxtTenNHNO.Bounds = New Rectangle(125, 47, 400, 20)
        BankAccountLabel.Bounds = New Rectangle(12, 75, 110, 18) : BankAccountLabel.Text = "Số tài khoản"
        BankAccountTextBox.Bounds = New Rectangle(125, 72, 200, 20)
        UnitCodeNtLabel.Bounds = New Rectangle(12, 110, 110, 18) : UnitCodeNtLabel.Text = "Đơn vị nhận tiền"
        UnitCodeNtCombo.Bounds = New Rectangle(125, 107, 120, 20)
        UnitNameNtLabel.Bounds = New Rectangle(255, 110, 40, 18) : UnitNameNtLabel.Text = "Tên"
        UnitNameNtTextBox.Bounds = New Rectangle(300, 107, 225, 20)
        Lbltennh_Co.Bounds = New Rectangle(12, 135, 110, 18) : Lbltennh_Co.Text = "Ngân hàng"
        BankNameCoTextBox.Bounds = New Rectangle(125, 132, 400, 20)
        BankAccountCoLabel.Bounds = New Rectangle(12, 160, 110, 18) : BankAccountCoLabel.Text = "Số tài khoản"
        TxtTKNHCO.Bounds = New Rectangle(125, 157, 200, 20)
        SaveButton.Bounds = New Rectangle(470, 214, 80, 26) : SaveButton.Text = "Lưu"
        ClientSize = New Size(560, 250)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Danh mục tài khoản ngân hàng"
        Controls.AddRange(New Control() {BankGroupBox, SaveButton})
        Name = "BankAccountForm"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents UnitCodeLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UnitNameLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents BankAccountLabel As System.Windows.Forms.Label
    Friend WithEvents BankAccountCoLabel As System.Windows.Forms.Label
    Friend WithEvents Lbltennh_Co As System.Windows.Forms.Label
    Friend WithEvents UnitNameNtLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCodeNtCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UnitCodeNtLabel As System.Windows.Forms.Label
    Friend WithEvents BankGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UnitNameTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTenNHNO As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankAccountTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UnitNameNtTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankNameCoTextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTKNHCO As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
