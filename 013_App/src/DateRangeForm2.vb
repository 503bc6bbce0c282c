Imports VBoxClass
Imports VBoxClass.Class_Common
Imports VBoxClass.Ham_Dung_Chung
Imports CDTD.ClassProcedure
Imports CDTD.ClassQueryString
Imports System.Data.SqlClient

Public Class DateRangeForm2
    Dim Cnn As SqlConnection
    Dim Cmd As SqlCommand
    Dim Drd As DataTable

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls are Nothing
        ' until it runs and AddHandler on them would throw.
        AddHandler MyBase.Load, AddressOf DateRangeForm2_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub
End Class
