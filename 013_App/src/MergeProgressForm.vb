Imports System.Data.SqlClient
Imports Infragistics
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB
Imports Infragistics.Win

Public Class MergeProgressForm
    ''' <summary>
    ''' Wiring the buttons needs InitializeComponent first, because the button fields stay Nothing
    ''' until it creates them.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

End Class
