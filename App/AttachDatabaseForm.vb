' Builds the form's controls, then connects CmdTuFile and CmdOK clicks and OptKieu_Database value
' changes to this class's handlers.
Partial Public NotInheritable Class AttachDatabaseForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler CmdTuFile.Click, AddressOf CmdTuFile_Click
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler OptKieu_Database.ValueChanged, AddressOf OptKieu_Database_ValueChanged
    End Sub

End Class
