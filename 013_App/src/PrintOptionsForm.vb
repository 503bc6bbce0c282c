Imports System.Data.SqlClient

''' <summary>
''' The designer part declares the base form; NotInheritable here applies to the whole partial
''' class.
''' </summary>
Public NotInheritable Class PrintOptionsForm

    ' Khai bao bien rieng cho form
    Dim cnHTKK As System.Data.SqlClient.SqlConnection
    Dim cmd As System.Data.SqlClient.SqlCommand

    Dim Tu_Ngay, Den_Ngay As String
    Dim Giatri_den_ngay, Giatri_tu_ngay As String
    Dim Ten_Ngon_Ngu, Ma_Ngon_Ngu As String
    Dim ngay_lap, Ngay_Bat_dau, Ngay_Cuoi_Cung As Date
    Dim MaDBC, MatkC, MadtpnC, FormnameC, versionC, chi_nhanh_c As String
    Dim Si_so_cot As Integer
    Dim I_Col As Integer
    '====================================================================================

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent has created the controls, since
        ' attaching earlier would dereference Nothing. These methods must not also carry Handles
        ' clauses, or each event would run twice.
        AddHandler Me.Load, AddressOf PrintOptionsForm_Load
        AddHandler Me.FormClosed, AddressOf PrintOptionsForm_FormClosed
        AddHandler PrintDateEdit.KeyDown, AddressOf PrintDateEdit_KeyDown
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboEdit.SelectedIndexChanged, AddressOf MonthComboEdit_SelectedIndexChanged
        AddHandler MonthComboEdit.KeyDown, AddressOf MonthComboEdit_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler PartnerLookUp.KeyDown, AddressOf PartnerLookUp_KeyDown
        AddHandler MultiPrintOptions.SelectedIndexChanged, AddressOf MultiPrintOptions_SelectedIndexChanged
    End Sub

End Class
