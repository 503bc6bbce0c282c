''' <summary>
''' Sealed class; the designer half declares its grid and paging controls.
''' </summary>
Public NotInheritable Class PagedDataView

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
