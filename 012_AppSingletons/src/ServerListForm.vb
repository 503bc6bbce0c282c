Imports System.data.SqlClient

Public Class ServerListForm

    Public Sub New()
        InitializeComponent()
        ' The handlers need the controls that InitializeComponent creates, so this order must
        ' stay.
        AddHandler Me.Load, AddressOf ServerListForm_Load
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

End Class
