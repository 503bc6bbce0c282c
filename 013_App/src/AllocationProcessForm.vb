Imports System.Data.SqlClient


''' <summary>
''' Allocation form. The Designer partial declares the month picker, mode options and buttons.
''' </summary>
Public NotInheritable Class AllocationProcessForm
#Region "Khai khao bien cuc bo trong Form"

    Private Command As SqlCommand
    Private Connection As SqlConnection
    Private Adapter As SqlDataAdapter

    Private Table As DataTable
    Private StateFlag As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
