Imports System.Data.SqlClient
Imports Infragistics
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB
Imports Infragistics.Win

Public Class SourceSelectionForm3
    Dim mCtyCode As String

    ''' <summary>
    ''' Every AddHandler below must stay after InitializeComponent, since the grid view and buttons
    ''' are Nothing until it creates them, so attaching earlier throws.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler SourceGridView.DoubleClick, AddressOf SourceGridView_DoubleClick
        AddHandler SourceGridView.KeyDown, AddressOf SourceGridView_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub

End Class
