Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports clsKyHieu
Imports DevExpress.XtraEditors.Repository
Public NotInheritable Class AllocationForm6
    Dim Condb As SqlConnection
    Dim Cmd As SqlCommand
    Dim Loai As Integer

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates the buttons, and AddHandler on a
        ' Nothing field throws.
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
    End Sub
End Class
