Imports System.Data.SqlClient
Public Class SortProgressForm

    Public Sub New()
        InitializeComponent()
        ' Wire these after InitializeComponent, which creates the controls; a Handles clause on
        ' any handler would also make it run twice.
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler SortOptionRadioGroup.SelectedIndexChanged, AddressOf SortOptionRadioGroup_SelectedIndexChanged
    End Sub

#Region "Khai bao bien Ket Noi du lieu"
    Private cnTemp As ADODB.Connection
    Private cmd As ADODB.Command
    Private cnSQL As SqlConnection
#End Region

End Class
