<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttachDatabaseForm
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

    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TxtFile_Log As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtFile_ldf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblFile_Ldf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtFile_mdf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _txtTendatabase As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CmdTuFile As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OptKieu_Database As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents Txt_Ten_Server As System.Windows.Forms.ComboBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
