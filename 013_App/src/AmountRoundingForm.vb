Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports DevExpress.XtraEditors

Partial Public Class AmountRoundingForm
    ''' <summary>
    ''' Declared with Dim, so private, unlike the two public filter fields.
    ''' </summary>
    Public CodeFilter As String
    Public NameFilter As String
    Dim dblSoTienLamTronDen As Double
End Class
