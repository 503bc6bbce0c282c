Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Public NotInheritable Class TaxReportForm
    Dim cnTmp As SqlConnection
    Dim cmdTmp As SqlCommand
    Dim Tu_ngay, Den_ngay, Den_ng As Date
    Dim gc_Dvij, ms_dvcs, gc_Ky_hieu, gc_so_Seri, ten_dvcs, ten_cong_ty, Diachi As String
    Dim gc_ma_ku, Ma_vt, ngayCT As String
    Dim scs, Sqll, Sqls As String
    Dim madt, mahd, sohd, diengiai As String

    ''' <summary>
    ''' Held as fields, so every method of one form instance shares the same Excel objects.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlWb As Excel.Workbook
    Dim xlWs As Excel.Worksheet

    Public Sub New()
        InitializeComponent()
        ' Keep these after InitializeComponent; CmdIn, Prg and the other controls are Nothing
        ' until it runs, so AddHandler would throw.
        AddHandler FormClosing, AddressOf TaxReportForm_FormClosing
        AddHandler KeyDown, AddressOf TaxReportForm_KeyDown
        AddHandler Load, AddressOf TaxReportForm_Load
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler TaxIncludedCheck.CheckedChanged, AddressOf TaxIncludedCheck_CheckedChanged
        AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

End Class
