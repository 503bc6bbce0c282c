Partial Public Class LoginWindow

    ''' <summary>
    ''' ServerCombo, UserList and the other controls stay Nothing until InitializeComponent
    ''' runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
