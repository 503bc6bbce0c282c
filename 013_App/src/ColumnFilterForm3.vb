Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Drawing.Printing
''' <summary>
''' Its controls and the Dispose override are in the designer partial of this class.
''' </summary>
Public NotInheritable Class ColumnFilterForm3
    Dim type_Form As String

End Class
