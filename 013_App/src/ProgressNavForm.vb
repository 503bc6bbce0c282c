Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public NotInheritable Class ProgressNavForm
    Dim rpt As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load fires once, just before the form is first displayed.
        AddHandler Load, AddressOf ProgressNavForm_Load
    End Sub
End Class
