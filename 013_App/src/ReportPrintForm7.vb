Imports System.Data.SqlClient
''' <summary>
''' This part holds the working state and event wiring. The controls themselves are declared in the
''' designer part of the same class.
''' </summary>
Public NotInheritable Class ReportPrintForm7
    Dim mCnn As SqlConnection                   'Ket noi SqlSever
    Dim mSqlCommand As SqlCommand               'Khai bao doi tuong COMMAND dung de cap nhat du lieu
    Dim mSQL As String
    Dim mSQL_tmp As String
    Dim mSQl_Gop_Tmp As String
    Dim mSQL_chon_bt_gop_tmp As String
    Dim mSQl_Chon_Dk_USD As String
    Dim mTk As String                           'Tai khoan
    Dim mDtpn As String
    Dim mTu_ngay As Date
    Dim mDen_ngay As Date
    Dim mNgay As Date
    Dim mNguyen_te As String
    Dim ml_sql As String
    Dim mLop_hd As String
    Dim m_chuoi_sql_Cty As String
    Dim MS_Ngoai_ngu As String
    Dim Ma_Ct As String
    Dim Ma_Cty As String
    Dim Mma_Ct As Integer
    Dim Mma_Cty As Integer
    Dim dt_mau_in As DataTable
    Dim mSqlAdapter As SqlDataAdapter

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, since the controls are Nothing
        ' until it runs. Adding a Handles clause for any of these events too would make that
        ' handler run twice.
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ListButton.Click, AddressOf ListButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookup.KeyDown, AddressOf AccountLookup_KeyDown
        AddHandler PartnerLookup.KeyDown, AddressOf PartnerLookup_KeyDown
        AddHandler MultiPrintOptions.SelectedIndexChanged, AddressOf MultiPrintOptions_SelectedIndexChanged
        AddHandler OpenTemplateButton.Click, AddressOf OpenTemplateButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler MarkButton.Click, AddressOf MarkButton_Click
        AddHandler ChooseMergeColumnsButton.Click, AddressOf ChooseMergeColumnsButton_Click
        AddHandler MergeOptions.SelectedIndexChanged, AddressOf MergeOptions_SelectedIndexChanged
    End Sub
End Class
