''' <summary>
''' Month-end stock processing window; the designer half of this partial class declares the controls
''' wired below.
''' </summary>
Public NotInheritable Class WarehouseProcessForm
    Dim StrMaKho, strSoCT, StrMa_cb As String

    Dim ngayLV As Date
    Dim Ngayclv As Date

    Dim Ma_lh_min, Ma_lh_max, sBrand, sDay, sDay2 As String
    Dim iCal As Integer
    Dim Chophep_XL_Mathang_2Lan As Boolean

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls are still
        ' Nothing before it runs.
        AddHandler SelectButton157.Click, AddressOf SelectButton157_Click
        AddHandler SelectButton156.Click, AddressOf SelectButton156_Click
        AddHandler SelectAllAccountsButton.Click, AddressOf SelectAllAccountsButton_Click
        AddHandler SelectButton155.Click, AddressOf SelectButton155_Click
        AddHandler Cmd_chon_153.Click, AddressOf Cmd_chon_153_Click
        AddHandler SelectButton152.Click, AddressOf SelectButton152_Click
        AddHandler SelectEachAccountButton.Click, AddressOf SelectEachAccountButton_Click
        AddHandler txt_thang.SelectedIndexChanged, AddressOf txt_thang_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
