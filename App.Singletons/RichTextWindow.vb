Partial Public Class RichTextWindow

    ''' <summary>
    ''' ContentBox stays Nothing until InitializeComponent runs, so use it only after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
