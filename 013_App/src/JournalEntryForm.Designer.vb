<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class JournalEntryForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents OperationCodeEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents OperationCodeLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DescriptionLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DescriptionEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents DebitAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents DebitAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents CreditAccountLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CreditAccountEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents AddButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RemarkLabel As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExitButton As Infragistics.Win.Misc.UltraButton
#End Region

End Class
