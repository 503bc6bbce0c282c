Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinListView
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb

Public Class AccountingClosingForm
    Dim cnn_Chamcong As SqlConnection
    Dim _Delegate As SqlCommand
    ''' <summary>
    ''' Exit button handler; Dispose runs the override that releases the designer component list.
    ''' </summary>
    Private Sub CmdThoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Dispose()
        Me.Close()
    End Sub
End Class
