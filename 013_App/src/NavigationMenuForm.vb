Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports System.Data.SqlClient

Public NotInheritable Class NavigationMenuForm
    Private StrTemp As String

    Public Sub New()
        InitializeComponent()
        ' Must follow InitializeComponent, which creates CmdHelp; before that the field is
        ' Nothing.
        AddHandler CmdHelp.Click, AddressOf CmdHelp_Click
    End Sub
End Class
