Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinProgressBar

Public Class CreateDatabaseForm

    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent. Until it runs, the buttons and progress bar are
        ' Nothing.
        AddHandler Me.Load, AddressOf CreateDatabaseForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
    End Sub

End Class
