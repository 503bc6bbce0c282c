Imports System.Data.SqlClient
Public Class DatabaseSelectForm

    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, because the buttons only exist once it has
        ' run.
        AddHandler Me.Load, AddressOf DatabaseSelectForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

End Class
