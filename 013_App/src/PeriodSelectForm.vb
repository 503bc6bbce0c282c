Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public NotInheritable Class PeriodSelectForm

#Region " Windows Form Designer generated code "

    Dim cn As SqlConnection

    Dim da As SqlDataAdapter
    Dim dt As DataTable
    Dim dttungphu As DataTable

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached after InitializeComponent because the controls are created there;
        ' before it runs they are Nothing and AddHandler would throw NullReferenceException.
        AddHandler Me.Load, AddressOf PeriodSelectForm_Load
        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Cbo_Madtpn4.KeyDown, AddressOf Cbo_Madtpn4_KeyDown
        AddHandler Cbo_Madtpn3.KeyDown, AddressOf Cbo_Madtpn3_KeyDown
        AddHandler Cbo_Madtpn1.KeyDown, AddressOf Cbo_Madtpn1_KeyDown
        AddHandler Cbo_Madtpn2.KeyDown, AddressOf Cbo_Madtpn2_KeyDown
        ' Grid keys come through ProcessGridKey rather than KeyDown.
        AddHandler Grid_ktdtpn.ProcessGridKey, AddressOf Grid_ktdtpn_ProcessGridKey
        AddHandler Cbo_Madtpn5.KeyDown, AddressOf Cbo_Madtpn5_KeyDown
    End Sub

End Class
