Imports VB = Microsoft.VisualBasic

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
''' <summary>
''' The grid control and its disposal are in the designer partial of this class.
''' </summary>
Public NotInheritable Class DataGridForm
    Dim cnr As SqlConnection
    Private data As SqlDataAdapter

    Dim da As System.Data.DataTable

End Class
