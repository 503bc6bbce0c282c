Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.ControlContainer
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls


''' <summary>
''' The form takes a period, a voucher kind and a voucher-number range, and on Print builds one
''' table that goes either to Excel or to an on-screen report.
''' </summary>
Public Class VoucherPrintForm2
    ''' <summary>
    ''' Only the command is created up front; the connection stays Nothing until assigned.
    ''' </summary>
    Dim _sqlConnect As SqlConnection
    Dim _sqlCommand As New SqlCommand
    Dim _Sql As String
    Dim _ReportName As String
    Dim _StoreProcedure As String
    Dim _Header_Name As String
    Dim _TitleForm As String
    Dim _TenTruong_Tu_Ngay As String
    Dim _TenTruong_Den_Ngay As String
    Dim _FileName As String
    ''' <summary>
    ''' These dates hold 1/1/0001 until assigned.
    ''' </summary>
    Dim Tu_Ngay As Date
    Dim Den_Ngay As Date
    ''' <summary>
    ''' This field is handed to AccExcel on every Excel print, so the same field serves each print
    ''' made while the form is open.
    ''' </summary>
    Dim _wordApp As Microsoft.Office.Interop.Excel.Application


    ''' <summary>
    ''' Both bounds come from Val, so a blank or non-numeric box gives 0.
    ''' </summary>
    Dim iTuso As Double
    Dim iDenSo As Double

    ''' <summary>
    ''' Handlers are attached after InitializeComponent, because the WithEvents controls are Nothing
    ''' until it runs and AddHandler on them would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Me.FormClosed, AddressOf VoucherPrintForm2_FormClosed
        AddHandler Me.Load, AddressOf VoucherPrintForm2_Load
        AddHandler ToDateEdit.KeyDown, AddressOf ToDateEdit_KeyDown
        AddHandler MonthComboBox.EditValueChanged, AddressOf MonthComboBox_EditValueChanged
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler PrintButton.Click, AddressOf PrintButton_Click
        AddHandler PrintProgress.EditValueChanged, AddressOf PrintProgress_EditValueChanged
        AddHandler ToNumberEdit.KeyDown, AddressOf ToNumberEdit_KeyDown
    End Sub

    Private Sub VoucherPrintForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so a G.Von_bang_ngay month of 5 selects index 4.
        AccFill(VoucherTypeLookup, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct")
        PrintChoiceGroup.SelectedIndex = 0
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub VoucherPrintForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' Only the command is disposed when the form closes.
        _sqlCommand.Dispose()
    End Sub

    Private Sub MonthComboBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Choosing a month passes both date boxes to AccSetMonth, so the period follows the month.
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ToNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub PrintProgress_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Refresh repaints the bar at once, so its new position shows while the click handler is
        ' still running.
        PrintProgress.Refresh()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Print: the lines of the period's vouchers that name a partner (of the kind chosen, numbers from..to), to the screen or to Excel.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The order check runs only when the upper bound is above 0: 10 to 5 stops with a message,
        ' but 10 to 0 goes on to DebtVouchers unchanged.
        iTuso = Val(FromNumberEdit.Text) : iDenSo = Val(ToNumberEdit.Text)
        If iDenSo > 0 AndAlso iTuso > iDenSo Then MsgBox("Số đầu lớn hơn số cuối.", MsgBoxStyle.Exclamation) : Return
        ' Printing stops when BookPeriod returns False.
        If Not BookPeriod(FromDateEdit, ToDateEdit, Nothing, Tu_Ngay, Den_Ngay, Nothing) Then Return
        Dim a As New List(Of Object), kind = AccValue(VoucherTypeLookup)
        ' NULLIF turns an empty debit partner code into NULL, so COALESCE falls back to the credit
        ' code. A row with ma_dtpn_no '' and ma_dtpn_co 'KH01' is kept, and a row with both NULL
        ' yields '' and is dropped. The kind goes through AccArg with list a rather than into the
        ' SQL text; an empty kind adds no kind filter.
        Dim t = DebtVouchers(Tu_Ngay, Den_Ngay, " AND COALESCE(NULLIF(c.ma_dtpn_no, ''), c.ma_dtpn_co, '') <> ''" & If(kind = "", "", " AND c.ma_ct = " & AccArg(a, kind)), a, iTuso, iDenSo)
        PrintProgress.Position = PrintProgress.Properties.Maximum
        ' Index 1 sends the table to Excel and returns, so the column choices below apply only to
        ' the screen report.
        If PrintChoiceGroup.SelectedIndex = 1 Then AccExcel(_wordApp, t, "bang_ke_chung_tu_cong_no") : Return
        ' Each entry reads field|caption|width, and optional columns are appended after these
        ' eight.
        Dim cols As New List(Of String) From {"ngay_ct|Ngày|70", "so_ct|Số CT|80", "dien_giai|Diễn giải|170", "tk_no|TK nợ|50", "tk_co|TK có|50", "Ma_dtpn|Mã ĐT|60", "Ten_dtpn|Tên đối tượng|130", "so_tien|Số tiền|90"}
        If PrintWarehouseCheck.Checked Then cols.Add("ma_kho|Kho|50")
        If PrintSignerCheck.Checked Then cols.Add("nguoi_lap|Người lập|70")
        AccReport("BẢNG KÊ CHỨNG TỪ CÔNG NỢ", AccPeriod(Tu_Ngay, Den_Ngay, Today), t, cols.ToArray())
    End Sub
End Class
