' Declares the private state of a non-inheritable class: a SQL connection and command, four data
' adapters, nine data tables, ten text and four integer values, three counters, a DevExpress
' progress bar, a status text and two flags.
Imports System.Data.SqlClient
Imports System.String


Public NotInheritable Class AllocationContext

#Region "Khai khao bien"
    Private Connection As SqlConnection
    Private TextValue1 As String
    Private TextValue2 As String
    Private TextValue3 As String
    Private TextValue4 As String
    Private TextValue5 As String
    Private TextValue6 As String
    Private TextValue7 As String
    Private TextValue8 As String
    Private TextValue9 As String
    Private TextValue10 As String
    Private IntValue1 As Integer
    Private IntValue2 As Integer
    Private IntValue3 As Integer
    Private IntValue4 As Integer
    Private Command As SqlCommand
    Private Adapter1 As SqlDataAdapter
    Private Adapter2 As SqlDataAdapter
    Private Adapter3 As SqlDataAdapter
    Private Adapter4 As SqlDataAdapter
    Private Table1 As DataTable
    Private Table2 As DataTable
    Private Table3 As DataTable
    Private Table4 As DataTable
    Private Table5 As DataTable
    Private Table6 As DataTable
    Private Table7 As DataTable
    Private Table8 As DataTable
    Private Table9 As DataTable
    Private Counter1 As Integer
    Private Counter2 As Integer
    Private Counter3 As Integer
    Private ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    ''' <summary>
    ''' StatusText alone starts with a value; the other reference fields start as Nothing, and the
    ''' numeric and Boolean ones as 0 and False.
    ''' </summary>
    Private StatusText As String = ""
    Private Flag1 As Boolean
    Private Flag2 As Boolean

#End Region
End Class
