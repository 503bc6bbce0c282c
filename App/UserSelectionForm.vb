' Calls InitializeComponent before wiring CmdOK, CmdThoat and CmdTuFile clicks to handlers, since
' the controls must exist first.
Partial Public NotInheritable Class UserSelectionForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdTuFile.Click, AddressOf CmdTuFile_Click
    End Sub

End Class
