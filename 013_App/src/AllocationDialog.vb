Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Public NotInheritable Class AllocationDialog
#Region "Khai bao bien toan cuc"
    Dim cmd As SqlCommand
    Dim cnn As SqlConnection
    Dim da As SqlDataAdapter
    Dim da1 As SqlDataAdapter
    Dim da2 As SqlDataAdapter
    Dim dt As DataTable
    Dim dt1 As DataTable
    Dim dt2 As DataTable
    Dim dt3 As DataTable
    Dim dt4 As DataTable
    Dim dt5 As DataTable
    Dim StrTu_ngay As String
    Dim StrDen_ngay As String
    Dim StrThang As String
    Dim StrGiaiDoan As String
    Dim StrNam As String
    Dim StrKy As String
    Dim activerow As Integer

#End Region

    ''' <summary>
    ''' InitializeComponent must run first, since it creates the controls; attaching handlers before
    ''' it would hit Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Each handler is attached once here; also adding a Handles clause to these methods would
        ' make every event fire twice.
        AddHandler Me.FormClosing, AddressOf AllocationDialog_FormClosing
        AddHandler Me.Load, AddressOf AllocationDialog_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
End Class
