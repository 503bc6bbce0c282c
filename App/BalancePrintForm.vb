Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports TORTEZADatabase.Module_ADO
Imports TORTEZALib

''' <summary>
''' Print dialog for spare-parts issue reports. The Excel application and workbook stay in fields
''' for the form's lifetime and are handed to Save_Room_For_ModuleName when the form closes.
''' </summary>
Public NotInheritable Class BalancePrintForm
#Region " Declare "
    ' Khai bao bien ket noi CSDL
    Dim cnAdodb As SqlConnection
    Dim cmd As SqlCommand
    Dim tu_ngay, den_ngay, NGAY_IN_SO As DateTime
    Dim MA_CT As String
    Dim So_hopdong As String
    Dim Matk As String
    Dim Madtpn As String
    Dim Soct As String
    Dim Ma_kho As String
    Dim Ma_vt As String
    Dim Ma_sp As String
    Private ReadOnly SOCT_LOC As String
    Private ReadOnly MA_HD_LOC As String
    Private ReadOnly MATK_LOC As String
    Private ReadOnly MA_SP_LOC As String
    Private ReadOnly DVT_LOC As String
    Private ReadOnly MA_KHO_LOC As String
    ' Khai bao bien su dung cho Excel
    Dim appExcel As Excel.Application
    Dim bookExcel As Excel.Workbook
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim SQL, Ten_File_Save, File_Temp, Path_Report As String

    Dim MoneyDotSeparator As List(Of String)
    Dim MoneyDotSeparatorLength As List(Of Integer)
#End Region
    Public Sub New()
        ' ReadOnly fields can only be assigned in the constructor or their declarations. All six
        ' filter prompts share the same text.
        SOCT_LOC = "Making a selection list of data..."
        ' Loc theo Ma HD 
        MA_HD_LOC = "Making a selection list of data..."
        ' Loc theo Matk 
        MATK_LOC = "Making a selection list of data..."
        ' Loc theo Ma SP 
        MA_SP_LOC = "Making a selection list of data..."
        ' Loc theo DVT 
        DVT_LOC = "Making a selection list of data..."
        ' Loc theo Ma kho 
        MA_KHO_LOC = "Making a selection list of data..."

        ' Khong xoa dong nay
        InitializeComponent()
    End Sub

#Region " Xu ly su kien tren form "
    Private Sub NgayInSo_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_ngay_in_so.KeyDown
        AccEnterTab(e)
    End Sub

    Private Sub TuNgay_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_tu_ngay.KeyDown
        ' Enter jumps straight to the document code lookup and highlights it.
        If e.KeyCode = Keys.Enter Then
            Txt_MA_CT.Focus()
            Txt_MA_CT.BackColor = Color.OldLace
        End If

    End Sub

    Private Sub DenNgay_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_den_ngay.KeyDown
        AccEnterTab(e)
    End Sub
    ''' <summary>
    ''' The highlight is set on every key press, not only Enter. Enter moves on to the contract-hide
    ''' checkbox.
    ''' </summary>
    Private Sub Ma_ct_Enter(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Txt_MA_CT.KeyDown
        If e.KeyCode = Keys.Enter Then
            Opt_Hide_So_hopdong.Focus()
        End If
        Txt_MA_CT.BackColor = Color.OldLace
    End Sub

    Private Sub In_Bao_Cao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        Process_Bao_Cao()
    End Sub
    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_Thoat.Click
        Me.Close()
    End Sub
#End Region

#Region " Form Events "

    Private Sub BalancePrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Excel references start cleared before LoadData runs.
        appExcel = Nothing
        bookExcel = Nothing

        LoadData()
    End Sub
#End Region

    Private Sub BalancePrintForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Key_F(Me, e)
    End Sub

    Private Sub BalancePrintForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This runs whether or not a report was printed, so the Excel references may still be
        ' Nothing here.
        Save_Room_For_ModuleName(appExcel, bookExcel)
    End Sub

    Private Sub Cmd_XuLy_Sodu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_XuLy_Sodu.Click

    End Sub
    Private Sub CboThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboThang.SelectedIndexChanged
        AccSetMonth(CboThang, txt_tu_ngay, txt_den_ngay)
    End Sub

    ''' <summary>The lookups (voucher kinds, contracts, accounts, customers, voucher numbers) and the working month.</summary>
    Private Sub LoadData()
        AccFill(Txt_MA_CT, "SELECT ma_ct, ten_ct FROM dmct ORDER BY ma_ct") : AccFill(txt_So_hopdong, "SELECT So_hop_dong, Ma_kh FROM Vc_hop_dong ORDER BY So_hop_dong")
        AccFill(txt_Matk, SqlAccounts) : AccFill(txt_Madtpn, SqlCustomers) : AccFill(txt_Soct_U, "SELECT DISTINCT so_ct FROM Ct ORDER BY so_ct")
        Opt_chon_mau_in.SelectedIndex = 0 : Cbo_LoaiTien.SelectedIndex = 0
        AccInitPeriod(CboThang, txt_tu_ngay, txt_den_ngay, txt_ngay_in_so)
    End Sub

    ''' <summary>The workbook's columns that the summary can be grouped by (before the part).</summary>
    Private ReadOnly GroupColumns As String() = {"ma_kh", "ma_kho", "so_hop_dong", "ma_ct", "Tk_du", "so_ct"}

    ''' <summary>Chọn cột: the columns to group by, into the list of Cột gộp.</summary>
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        Cbo_DsCot_Gop.Properties.Items.Clear() : Cbo_DsCot_Gop.Properties.Items.AddRange(GroupColumns)
    End Sub

    ''' <summary>
    ''' The spare parts issued (the stock accounts credited) in the period for the choice, each line (with the voucher kind
    ''' and the contract unless hidden) or summed by the columns of Cột gộp and part, into a workbook.
    ''' </summary>
    Private Sub Process_Bao_Cao()
        If Not BookPeriod(txt_tu_ngay, txt_den_ngay, Nothing, tu_ngay, den_ngay, Nothing) Then Return
        MA_CT = AccValue(Txt_MA_CT) : So_hopdong = AccValue(txt_So_hopdong) : Matk = AccValue(txt_Matk) : Madtpn = AccValue(txt_Madtpn) : Soct = AccValue(txt_Soct_U)
        Dim a As New List(Of Object), w = StockCondition(a, Matk, "") & StockIn("s.ma_ct", MA_CT, a) & StockIn("s.so_hop_dong", So_hopdong, a) & StockIn("s.ma_kh", Madtpn, a) & StockIn("s.so_ct", Soct, a)
        Dim g = String.Join(", ", Cbo_DsCot_Gop.Text.Split(","c).Select(Function(c) c.Trim()).Where(Function(c) GroupColumns.Contains(c)).Concat({"ma_vt"}).Select(Function(c) "s." & c))
        Dim t = StockIssues(tu_ngay, den_ngay, w, a, If(Opt_chon_mau_in.SelectedIndex = 1, g, ""), "", If(Opt_Hide_Ma_ct.Checked, "", ", s.ma_ct") & If(Opt_Hide_So_hopdong.Checked, "", ", s.so_hop_dong"))
        If t.Rows.Count = 1 Then MsgBox("Không có phụ tùng xuất trong kỳ.", MsgBoxStyle.Exclamation) : Return
        AccExcel(appExcel, t, "BaoCaoXuatPhuTung")
    End Sub
End Class

Namespace Global.TORTEZADatabase
    Public Module Module_ADO
        ''' <summary>As a print form closes: the workbook it kept is saved where it was saved before, and both are let go.</summary>
        Public Sub Save_Room_For_ModuleName(ByRef xl As Excel.Application, ByRef book As Excel.Workbook)
            If book IsNot Nothing AndAlso book.FullName <> "" Then book.Save()
            book = Nothing : xl = Nothing
        End Sub
    End Module
End Namespace
