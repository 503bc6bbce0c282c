<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaxListForm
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

    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents TaxOfficeAddressBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents PersonNameLabel As System.Windows.Forms.Label
    Friend WithEvents PersonNameBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxOfficeLabel As System.Windows.Forms.Label
    Friend WithEvents TaxOfficeNameBox As System.Windows.Forms.TextBox
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ListComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ListButton As System.Windows.Forms.Button
    Friend WithEvents PrintDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents PrintDateLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ToDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents FromDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MonthComboEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MonthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DateRangeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NoteLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TaskProgressBar As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
End Class
