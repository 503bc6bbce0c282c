Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports System.Collections.Generic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PartnerEditForm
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

    Friend WithEvents BankAccountLabel As System.Windows.Forms.Label
    Friend WithEvents BankNameLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceCodeLabel As System.Windows.Forms.Label
    Friend WithEvents AccountHolderLabel As System.Windows.Forms.Label
    Friend WithEvents BankGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TitleLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDiachi_GH As System.Windows.Forms.Label
    Friend WithEvents PartnerCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents BankAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents PhoneEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TaxCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTendtpn As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DeliveryAddressEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AccountHolderEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ReferenceCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtTenNhom As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupNameLabel As System.Windows.Forms.Label
    Friend WithEvents GroupCodeLabel As System.Windows.Forms.Label
    Friend WithEvents ContactEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ContactLabel As System.Windows.Forms.Label
    Friend WithEvents GroupCodeCombo As Infragistics.Win.UltraWinGrid.UltraCombo
    Friend WithEvents NotesEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DetailsGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents TaxCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PartnerNameLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PartnerCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PhoneLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddressLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents AddButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CmdThoat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents TxtPT_CK As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
