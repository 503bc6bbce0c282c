Imports System.Data.SqlClient

Partial Public NotInheritable Class AccountEntryForm
    Dim conn As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf AccountEntryForm_FormClosed
        AddHandler Me.FormClosing, AddressOf AccountEntryForm_FormClosing
        AddHandler Me.Load, AddressOf AccountEntryForm_Load
        ' Must follow InitializeComponent, which creates CmdExit and CmdAdd; wiring them sooner
        ' would throw NullReferenceException.
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
        AddHandler CmdAdd.Click, AddressOf CmdAdd_Click
    End Sub
End Class
