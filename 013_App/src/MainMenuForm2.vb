Imports VBoxClass
Imports VBoxClass.Ham_Dung_Chung
Imports CDTD.ClassProcedure
Imports CDTD.ClassQueryString
Imports System.Data.SqlClient
Public Class MainMenuForm2

    Public Sub New()
        InitializeComponent()
        ' Attached after InitializeComponent creates HelpButton; before that it is Nothing.
        AddHandler MyBase.Load, AddressOf MainMenuForm2_Load
        AddHandler HelpButton.Click, AddressOf HelpButton_Click
    End Sub

End Class
