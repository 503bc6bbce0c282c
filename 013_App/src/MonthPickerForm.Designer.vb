Partial Class MonthPickerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblThang As System.Windows.Forms.Label
    Friend WithEvents LblTieuDeSo As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdThoat As System.Windows.Forms.Button
    Friend WithEvents TxtThang As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboMaCT As System.Windows.Forms.ComboBox
    Friend WithEvents Prg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
