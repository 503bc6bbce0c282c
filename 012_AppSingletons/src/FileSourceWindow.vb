Partial Public Class FileSourceWindow

    ''' <summary>
    ''' PathFileEditor and the other controls stay Nothing until InitializeComponent runs here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
