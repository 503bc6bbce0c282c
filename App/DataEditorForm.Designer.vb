Imports System
Imports System.Collections.Generic
Imports System.Data.Odbc
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TitleLabel = New UltraLabel() : ItemGrid = New DevExpress.XtraGrid.GridControl() With {.AllowUserToAddRows = True, .AllowUserToDeleteRows = True} : UpdateButton = New UltraButton() : ExitButton = New UltraButton()
        SuspendLayout()
        TitleLabel.Bounds = New Rectangle(12, 8, 560, 22)
        TitleLabel.Font = New Font("Tahoma", 10!, FontStyle.Bold)
        ItemGrid.Bounds = New Rectangle(12, 34, 560, 300)
        ItemGrid.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        UpdateButton.Bounds = New Rectangle(402, 342, 80, 26)
        UpdateButton.Text = "Cập nhật"
        ExitButton.Bounds = New Rectangle(492, 342, 80, 26)
        ExitButton.Text = "Thoát"
        UpdateButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right : ExitButton.Anchor = UpdateButton.Anchor
        ClientSize = New Size(584, 378)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Sửa dữ liệu"
        Controls.AddRange(New Control() {TitleLabel, ItemGrid, UpdateButton, ExitButton})
        Name = "DataEditorForm"
        ResumeLayout(False)
    End Sub
End Class
