Partial Public NotInheritable Class VatReportForm
    Dim Is_Thang_nao As String
    Dim Is_Khong_co_hoa_don_phat_sinh As String
    Dim Is_Chi_tiet_theo_KH As String
    Dim Es_Report_Excel_Chung As String
    Dim Is_so_chi_tiet_cong_no_phai_thu As String
    Dim Is_So_Mo_TK_Cong_no_Phai_thu As String
    Dim Is_So_Mo_TK_Cong_no_phai_tra As String
    ''' <summary>
    ''' Until assigned, both dates hold Date.MinValue rather than Nothing.
    ''' </summary>
    Dim Ids_Tu_ngay As Date
    Dim Ids_Den_ngay As Date
    Dim Is_Dem_chi_phi_quan_ly_doanh_nghiep As String
    Dim Is_TK_Mat_Hang As String
    Dim Cnn As System.Data.SqlClient.SqlConnection
    Dim Cnn2 As System.Data.SqlClient.SqlCommand
    Dim Ketnoiexcel As System.Data.OleDb.OleDbDataAdapter
    Dim Ketnoiexcel1 As System.Data.OleDb.OleDbDataAdapter
    Dim Kq As DataTable 'Dataview: Show dữ liệu ở dưới lưới
    Dim Kq1 As DataTable
    Dim Chuoi_Ket_noi_exel As String
    Dim cnpb As OleDb.OleDbConnection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run before these lines because it creates the controls, and
        ' attaching to a control that is still Nothing throws NullReferenceException. Each handler
        ' is attached once per form; adding it again elsewhere would make it fire twice per event.
        AddHandler Me.FormClosing, AddressOf VatReportForm_FormClosing
        AddHandler Me.Load, AddressOf VatReportForm_Load
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ExportExcelButton.Click, AddressOf ExportExcelButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler NoteInLookUp.KeyDown, AddressOf NoteInLookUp_KeyDown
        AddHandler UpdateHtkkButton.Click, AddressOf UpdateHtkkButton_Click
        AddHandler ExtensionCheck.CheckedChanged, AddressOf ExtensionCheck_CheckedChanged
        AddHandler TestButton.Click, AddressOf TestButton_Click
        AddHandler InTaxCheck.CheckedChanged, AddressOf InTaxCheck_CheckedChanged
    End Sub

End Class
