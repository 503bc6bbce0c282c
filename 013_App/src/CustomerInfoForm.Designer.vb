<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerInfoForm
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

    Friend WithEvents CmdView As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CmdExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtInstaller As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelInstaller As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtInstallDate As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtPhone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtCustomerName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelCustomerName As DevExpress.XtraEditors.LabelControl
End Class
