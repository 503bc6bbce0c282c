Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid, System.Xml, Infragistics.Win, Infragistics.Win.UltraWinEditors
Public NotInheritable Class MaterialMatchForm
    Dim gl_Connect As SqlConnection
    Dim gl_Command As SqlCommand
    Dim gl_Adapter As SqlDataAdapter
    Dim tbl_Matk_Data As DataTable
    Dim tbl_Madm1_Data As DataTable
    Dim tbl_Madm2_Data As DataTable
    Dim tbl_Madm_Data As DataTable
    Dim tbl_Matk_Gom_Data As DataTable
    Dim tbl_Madm_Gom_Data As DataTable
    Dim tbl_Data As DataTable
    Dim v_Mark As String
    Dim v_Locale As String
    ''' <summary>
    ''' Suffix n matches the CboMatkn, CboMadmn and TxtTendmn controls, and Gom matches the Gom
    ''' controls.
    ''' </summary>
    Dim v_Matk1 As String
    Dim v_Matk2 As String
    Dim v_Matk3 As String
    Dim v_Matk4 As String
    Dim v_Matk_Gom As String
    Dim v_Madm1 As String
    Dim v_Madm2 As String
    Dim v_Madm3 As String
    Dim v_Madm4 As String
    Dim v_Madm_Gom As String
    Dim v_Tendm1 As String
    Dim v_Tendm2 As String
    Dim v_Tendm3 As String
    Dim v_Tendm4 As String
    Dim v_Tendm_Gom As String
    Dim v_Mau_Tin_Chon As String

    ''' <summary>
    ''' Events are wired here instead of with Handles clauses, so adding a Handles clause to any of
    ''' these handlers would make it run twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates the controls, and AddHandler on a
        ' control that is still Nothing throws a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf MaterialMatchForm_FormClosing
        AddHandler Me.KeyDown, AddressOf MaterialMatchForm_KeyDown
        AddHandler Me.Load, AddressOf MaterialMatchForm_Load
        AddHandler CboMatk1.ValueChanged, AddressOf CboMatk1_ValueChanged
        AddHandler CboMadm1.Leave, AddressOf CboMadm1_Leave
        AddHandler CboMadm1.KeyDown, AddressOf CboMadm1_KeyDown
        AddHandler CboMadm3.Leave, AddressOf CboMadm3_Leave
        AddHandler CboMadm3.KeyDown, AddressOf CboMadm3_KeyDown
        AddHandler CboMadm2.Leave, AddressOf CboMadm2_Leave
        AddHandler CboMadm2.KeyDown, AddressOf CboMadm2_KeyDown
        AddHandler CboMadmGom.Leave, AddressOf CboMadmGom_Leave
        AddHandler CboMadmGom.KeyDown, AddressOf CboMadmGom_KeyDown
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdOK.Enter, AddressOf CmdOK_Enter
        AddHandler CmdOK.Leave, AddressOf CmdOK_Leave
        AddHandler CboMadm4.Leave, AddressOf CboMadm4_Leave
        AddHandler CboMadm4.KeyDown, AddressOf CboMadm4_KeyDown
    End Sub
End Class
