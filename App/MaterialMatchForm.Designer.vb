Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MaterialMatchForm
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
        UltraLabel9 = New UltraLabel() : UltraGroupBox5 = New UltraGroupBox() : UltraLabel5 = New UltraLabel() : UltraLabel6 = New UltraLabel() : UltraLabel7 = New UltraLabel()
        CboMatk1 = New UltraCombo() : CboMadm1 = New UltraCombo() : TxtTendm1 = New UltraTextEditor() : CboMatk2 = New UltraCombo() : CboMadm2 = New UltraCombo() : TxtTendm2 = New UltraTextEditor()
        CboMatk3 = New UltraCombo() : CboMadm3 = New UltraCombo() : TxtTendm3 = New UltraTextEditor() : CboMatk4 = New UltraCombo() : CboMadm4 = New UltraCombo() : TxtTendm4 = New UltraTextEditor()
        UltraLabel1 = New UltraLabel() : UltraLabel2 = New UltraLabel() : UltraLabel3 = New UltraLabel() : UltraLabel4 = New UltraLabel()
        UltraGroupBox1 = New UltraGroupBox() : UltraLabel8 = New UltraLabel() : CboMatkGom = New UltraCombo() : UltraLabel10 = New UltraLabel() : CboMadmGom = New UltraCombo()
        UltraLabel11 = New UltraLabel() : TxtTendm_Gom = New UltraTextEditor() : UltraLabel12 = New UltraLabel() : txtDvt_Gom = New UltraTextEditor()
        Prg = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar() : CmdOK = New UltraButton() : CmdThoat = New UltraButton()
        SuspendLayout()
        UltraLabel9.Bounds = New Rectangle(12, 10, 460, 20) : UltraLabel9.Text = "GHÉP MÃ VẬT TƯ: các mã nguồn gộp vào một mã" : UltraLabel9.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        UltraGroupBox5.Bounds = New Rectangle(12, 34, 470, 146) : UltraGroupBox5.Text = "Mã nguồn"
        UltraLabel5.Bounds = New Rectangle(40, 18, 80, 18) : UltraLabel5.Text = "Tài khoản" : UltraLabel6.Bounds = New Rectangle(130, 18, 100, 18) : UltraLabel6.Text = "Mã vật tư" : UltraLabel7.Bounds = New Rectangle(240, 18, 200, 18) : UltraLabel7.Text = "Tên vật tư"
        Dim y = 38
        For Each row In {({UltraLabel1, CboMatk1, CboMadm1, TxtTendm1}), ({UltraLabel2, CboMatk2, CboMadm2, TxtTendm2}), ({UltraLabel3, CboMatk3, CboMadm3, TxtTendm3}), ({UltraLabel4, CboMatk4, CboMadm4, TxtTendm4})}
            row(0).Bounds = New Rectangle(10, y + 2, 28, 20) : row(0).Text = CStr((y - 38) \ 26 + 1) & "."
            row(1).Bounds = New Rectangle(40, y, 80, 21) : row(2).Bounds = New Rectangle(130, y, 100, 21) : row(3).Bounds = New Rectangle(240, y, 220, 20)
            y += 26
        Next
        UltraGroupBox5.Controls.AddRange(New Control() {UltraLabel5, UltraLabel6, UltraLabel7, UltraLabel1, CboMatk1, CboMadm1, TxtTendm1, UltraLabel2, CboMatk2, CboMadm2, TxtTendm2, UltraLabel3, CboMatk3, CboMadm3, TxtTendm3, UltraLabel4, CboMatk4, CboMadm4, TxtTendm4})
        UltraGroupBox1.Bounds = New Rectangle(12, 184, 470, 80) : UltraGroupBox1.Text = "Mã gộp"
        UltraLabel8.Bounds = New Rectangle(10, 24, 70, 20) : UltraLabel8.Text = "Tài khoản" : CboMatkGom.Bounds = New Rectangle(80, 22, 80, 21)
        UltraLabel10.Bounds = New Rectangle(170, 24, 60, 20) : UltraLabel10.Text = "Mã vật tư" : CboMadmGom.Bounds = New Rectangle(230, 22, 100, 21)
        UltraLabel11.Bounds = New Rectangle(10, 50, 70, 20) : UltraLabel11.Text = "Tên" : TxtTendm_Gom.Bounds = New Rectangle(80, 48, 250, 20)
        UltraLabel12.Bounds = New Rectangle(340, 50, 40, 20) : UltraLabel12.Text = "ĐVT" : txtDvt_Gom.Bounds = New Rectangle(380, 48, 80, 20)
        UltraGroupBox1.Controls.AddRange(New Control() {UltraLabel8, CboMatkGom, UltraLabel10, CboMadmGom, UltraLabel11, TxtTendm_Gom, UltraLabel12, txtDvt_Gom})
        Prg.Bounds = New Rectangle(12, 270, 470, 14)
        CmdOK.Bounds = New Rectangle(312, 290, 80, 26) : CmdOK.Text = "Ghép"
        CmdThoat.Bounds = New Rectangle(402, 290, 80, 26) : CmdThoat.Text = "Thoát"
        ClientSize = New Size(494, 326)
        KeyPreview = True
        StartPosition = FormStartPosition.CenterScreen
        Text = "Ghép mã vật tư"
        Controls.AddRange(New Control() {UltraLabel9, UltraGroupBox5, UltraGroupBox1, Prg, CmdOK, CmdThoat})
        Name = "MaterialMatchForm"
        ResumeLayout(False)
    End Sub


    Friend WithEvents CboMatk1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboMadm1 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboMadm3 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CboMadm2 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents CboMadmGom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatkGom As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CboMadm4 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtTendm_Gom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendm3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CboMatk4 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatk3 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents CboMatk2 As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDvt_Gom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
End Class
