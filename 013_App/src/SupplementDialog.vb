Imports System.Data.SqlClient
Public NotInheritable Class SupplementDialog
    Dim ConCongTon As SqlConnection
    Dim CommandText As SqlCommand
    Dim DicCongTon As DataTable
#Region "Khai bao bien form"
    Dim File_already_backup As String
    Dim D_TuNgay As Date
    Dim D_DenNgay As Date
    Dim DBLinh As String
    Dim DBKho As String
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, which creates these controls; AddHandler on a control
        ' still Nothing throws. A Handles clause on the same method would make it run twice.
        AddHandler Me.Load, AddressOf SupplementDialog_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub

End Class
