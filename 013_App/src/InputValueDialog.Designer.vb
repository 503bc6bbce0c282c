<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InputValueDialog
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

    Friend WithEvents InputValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataTypeLabel As DevExpress.XtraEditors.LabelControl
End Class
