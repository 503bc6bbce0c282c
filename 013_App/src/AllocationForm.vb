#Region "Imports"
Imports System.Data.SqlClient
#End Region
Public NotInheritable Class AllocationForm
#Region "Khai bao bien"
    Dim conn As SqlConnection
    Dim Da_phanbo As SqlDataAdapter
    Dim Da_Ctung As SqlDataAdapter
    Dim Tb_Ctung As DataTable
    Dim Tb_phanbo As DataTable

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosing, AddressOf AllocationForm_FormClosing
        AddHandler Me.Load, AddressOf AllocationForm_Load
        ' Handlers are attached only after InitializeComponent because it creates the grids and
        ' buttons, which are Nothing before it runs.
        AddHandler CtuPbGrid.KeyDown, AddressOf CtuPbGrid_KeyDown
        AddHandler PnkGrid.KeyDown, AddressOf PnkGrid_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
    End Sub

End Class
