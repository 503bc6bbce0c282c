Partial Public NotInheritable Class AccountPrintForm8

    Dim CnnStr As SqlClient.SqlConnection
    Dim Cmn As SqlClient.SqlCommand
    Dim ls_Mau_bc As String

    Dim ls_Mien As String
    Dim ls_Ma_Tk As String
    Dim ls_Ma_dvcs As String
    Dim ls_File_Name As String
    Dim ls_File_Name_Thue As String
    Dim ls_Hach_toan_trung As String
    Dim ls_Ma_Dtpn As String
    Dim ls_Ma_Sp As String
    Dim ls_Whe As String
    Dim ls_Tu_Thang As String
    Dim ls_Tu_Nam As String
    Dim ls_Den_Thang As String
    Dim ld_Tu_Ngay As DateTime
    Dim ld_Den_Ngay As DateTime
    Dim ld_Ngay_In As DateTime

    ''' <summary>
    ''' Events are wired here with AddHandler, so removing a line silently disconnects that event.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' These handlers must be attached after InitializeComponent, because it creates the form's
        ' controls; AddHandler on AccountLookup or the buttons any earlier would throw a
        ' NullReferenceException.
        AddHandler Me.FormClosing, AddressOf AccountPrintForm8_FormClosing
        AddHandler Me.KeyDown, AddressOf AccountPrintForm8_KeyDown
        AddHandler Me.Load, AddressOf AccountPrintForm8_Load
        AddHandler AccountLookup.KeyDown, AddressOf AccountLookup_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
    End Sub
End Class
