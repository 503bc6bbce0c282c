Imports System.Data.SqlClient
Imports System.Windows.Forms
''' <summary>
''' The designer half derives from plain Form and declares the filter controls.
''' </summary>
Public NotInheritable Class ColumnFilterForm
    Private strma As String
    Private bieuthuc As String
    Private loaithuchien As String
    Private kyhieucot As String
End Class
