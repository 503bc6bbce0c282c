Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class LedgerProcessForm
    Dim Sqlconnect As SqlConnection
    Dim Sqlcomm As SqlCommand

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached once per instance, after InitializeComponent has created every
        ' control they reference.
        AddHandler Load, AddressOf rh_KhaiBao
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler RunButton.Click, AddressOf RunButton_Click
    End Sub
End Class
