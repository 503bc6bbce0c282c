Imports System.Data.SqlClient
Imports System.Security
Imports App.SERVICEKey

Public NotInheritable Class ExportForm
    Private connection As SqlConnection
    Dim st$
    Dim ssql$
    Dim target$
    Dim SOURCE_Renamed$
    Dim strExtention$
    Dim drResult As DialogResult
    Dim bCancel%
    Dim GoiYX%
    Dim cmd As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Load is wired here by hand; a Handles clause on that method would run it twice.
        AddHandler Me.Load, AddressOf ExportForm_Load
    End Sub
End Class
