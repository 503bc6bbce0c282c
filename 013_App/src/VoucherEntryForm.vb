Imports DevExpress.XtraEditors
Partial Public NotInheritable Class VoucherEntryForm
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' Runs before InitializeComponent, so the designer's controls are still Nothing here.
        LoadPropertiesCaption(Me)
        InitializeComponent()
    End Sub

End Class
