Imports System.Data.SqlClient
''' <summary>
''' The controls are declared in the designer half of this partial class; this half keeps the query
''' state and attaches the event handlers.
''' </summary>
Public NotInheritable Class AccountPrintForm
    Private Cnh As System.Data.SqlClient.SqlConnection
    Private Cmh As System.Data.SqlClient.SqlCommand
    Dim Sql As String
    Dim Para_1 As String
    Dim Para_2 As String
    Dim Para_3 As String
    Dim Para_4 As String
    Dim Para_5 As String
    Dim Para_6 As Date
    Dim Para_7 As Date
    Dim Para_8 As Date
    Dim Para_9 As String
    Dim Para_10 As String
    Dim Para_11 As String
    Dim Para_12 As String
    Dim Para_13 As String
    Dim Para_14 As String
    Dim Para_15 As Integer
    Dim Para_16 As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, which creates the controls being hooked. Before it
        ' those fields are Nothing, so AddHandler would throw NullReferenceException.
        AddHandler Me.Load, AddressOf HandleMadtpnKeyDown
        AddHandler Me.FormClosed, AddressOf HandleFormClosed
        AddHandler TxtNgayIn.KeyDown, AddressOf HandleOptionChanged
        AddHandler TxtDenNgay.KeyDown, AddressOf HandleDenNgayKeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf HandleFormClosed
        AddHandler TxtThang.KeyDown, AddressOf HandleFormClosed
        AddHandler TxtTuNgay.KeyDown, AddressOf HandleTuNgayKeyDown
        AddHandler CmdThoat.Click, AddressOf HandleCommandClick
        AddHandler CmdIn.Click, AddressOf HandleTuNgayKeyDown
        AddHandler Prg.Enter, AddressOf HandleDenNgayKeyDown
        AddHandler TxtMatk.KeyDown, AddressOf HandleCommandClick
        AddHandler TxtMadtpn.KeyDown, AddressOf HandleMadtpnKeyDown
        AddHandler OptInNhieu.SelectedIndexChanged, AddressOf HandleOptionChanged
    End Sub

End Class
