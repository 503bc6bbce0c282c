<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ObjectUpdateForm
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
    
    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FirstLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SecondLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents FourthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtMADTGT As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ThirdLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PostingDateEditor As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents AccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FifthLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ObjectNameEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
