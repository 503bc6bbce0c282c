<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalaryEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents _lbl_Luong_ctu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Lbl_Luong As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _txt_Luong As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMadm As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _txtTendm As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _txt_Luong_1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents _txt_Luong_2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _lbl_DonVi As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _lbl_DonVi_1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl_DonVi_2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Txt_SuDungDVT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
