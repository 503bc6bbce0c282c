Imports System.Data.SqlClient

Public NotInheritable Class MonthPickerForm
    Dim Conn As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Wired here, not by Handles; a Handles clause too would run each handler twice.
        AddHandler FormClosed, AddressOf MonthPickerForm_FormClosed
        AddHandler Load, AddressOf MonthPickerForm_Load
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Prg.TextChanged, AddressOf Prg_TextChanged
    End Sub

End Class
