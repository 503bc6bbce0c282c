' Builds the form's controls first, then routes clicks on CmdOK, CmdThoat and CmdList to their
' matching handler methods.
Partial Public NotInheritable Class LoginForm2

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdList.Click, AddressOf CmdList_Click
    End Sub

End Class
