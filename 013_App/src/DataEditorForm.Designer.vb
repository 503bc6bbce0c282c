Imports System
Imports System.Collections.Generic
Imports System.Data.Odbc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEditorForm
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

    Friend WithEvents ItemGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
End Class
