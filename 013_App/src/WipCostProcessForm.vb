Imports System.Data.SqlClient

Public NotInheritable Class WipCostProcessForm
    Dim cnExcel As SqlConnection
    Dim cmd As SqlCommand
    Dim sKHOA, s_Ma_Kho_Thanh_pham, s_NHOM_KH, s_NguonGoc As String
    Dim sTK_154 As String
    Dim i_CoMa_Hang As Long
    Dim dDen_ngay, dTu_ngay As Date
    Dim sTinhtrang_Xuly As String
    Dim sType As String
    Dim str_saveThamSo As List(Of String)

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates these controls. Before it the
        ' WithEvents fields are Nothing, and AddHandler would throw a NullReferenceException. Each
        ' handler is attached once per form instance. Adding the same one again would make it fire
        ' twice per event.
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf Control_KeyPress
        AddHandler ExitButton.Click, AddressOf Cmd_Thoat_Click
        AddHandler ProcessButton.Click, AddressOf Cmd_XuLy_Click
        AddHandler ProgressBar.Enter, AddressOf Prg_Enter
        AddHandler FromDateEdit.KeyDown, AddressOf txt_Tu_ngay_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf txt_Den_ngay_KeyDown
        AddHandler SelectAccountButton.Click, AddressOf Cmd_ChonTaiKhoan_Click
        AddHandler SelectAllAccountsButton.Click, AddressOf Cmd_ChonAllTK_Click
        AddHandler ProgressBar01.Enter, AddressOf Prg01_Enter
        AddHandler SelectAccount157Button.Click, AddressOf Cmd_chon_157_Click
        AddHandler SelectAccount156Button.Click, AddressOf Cmd_chon_156_Click
        AddHandler SelectAccount155Button.Click, AddressOf Cmd_chon_155_Click
        AddHandler SelectAccount153Button.Click, AddressOf Cmd_chon_153_Click
        AddHandler SelectAccount152Button.Click, AddressOf Cmd_chon_152_Click
    End Sub

End Class
