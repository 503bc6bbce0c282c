Imports System.Data.SqlClient
Partial Public NotInheritable Class ExpenseAllocationForm
    Dim Ql_A As String
    Dim MaCT As String
    Dim MaNhom As String
    Dim Mant As String
    Dim MaCty As String
    Dim LoaiChiPhi As String
    Dim da As SqlDataAdapter
    Dim dp As SqlDataAdapter
    Dim cnn As SqlConnection
    Dim t_B As DataTable
    Dim t_MT As DataTable
    Dim selectCMD As SqlCommand
    Dim sqlCMD As SqlCommandBuilder
    Dim So_Cong_Trinh As Integer
    ''' <summary>
    ''' These two settings are read once per form instance, before the constructor body runs. Val
    ''' gives 0 when a setting is empty or not numeric.
    ''' </summary>
    Dim Sp_co_gia_Tri As Integer = Val(FGetSetting(SetDB, "CongTrinh"))
    Dim CHOCP_VTC As Integer = Val(FGetSetting(SetDB, "ChamChungTu"))

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        AddHandler SelectAllCostsButton.Click, AddressOf SelectAllCostsButton_Click
        ' Handlers are attached only after InitializeComponent because that call creates the
        ' controls. Attaching them earlier would fail on Nothing.
        AddHandler ListCostsButton.Click, AddressOf ListCostsButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler ExpenseGrid.KeyDown, AddressOf ExpenseGrid_KeyPress
        AddHandler ProjectGrid.KeyDown, AddressOf Frm_KeyDown
        AddHandler WholeYearCheck.CheckedChanged, AddressOf WholeYearCheck_CheckedChanged
    End Sub
End Class
