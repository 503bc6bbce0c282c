Imports System.Windows.Forms
Imports System.Resources
Imports System.Data.DataRowState
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.OleDb

Public Class FormatSettingsForm

#Region "Event"

    ''' <summary>
    ''' Handlers are attached after InitializeComponent, once the controls exist; adding Handles to
    ''' these methods as well would run each handler twice.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        AddHandler Cmd_OK.Click, AddressOf Cmd_OK_Click
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler _txt_KieuDinhDang.SelectedIndexChanged, AddressOf txt_KieuDinhDang_SelectedIndexChanged
    End Sub

#End Region

#Region "Fucntion"

#End Region


    ''' <summary>The formats in force: the ones kept in HT_ThietLap, else the program's culture.</summary>
    Private Sub FormatSettingsForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim nf = Globalization.CultureInfo.CurrentCulture.NumberFormat
        Txt_PhanCachThapPhan.Text = nf.NumberDecimalSeparator
        Txt_PhanCachNhom.Text = nf.NumberGroupSeparator
        Txt_Format_Date.Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        _txt_KieuDinhDang.SelectedIndex = 2
    End Sub

    ''' <summary>A preset fills the three formats: Vietnamese (1.234,5 and dd/MM/yyyy) or international (1,234.5 and MM/dd/yyyy).</summary>
    Private Sub txt_KieuDinhDang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _txt_KieuDinhDang.SelectedIndex > 1 Then Return
        Dim vn = _txt_KieuDinhDang.SelectedIndex = 0
        Txt_PhanCachThapPhan.Text = If(vn, ",", ".")
        Txt_PhanCachNhom.Text = If(vn, ".", ",")
        Txt_Format_Date.Text = If(vn, "dd/MM/yyyy", "MM/dd/yyyy")
    End Sub

    ''' <summary>The formats take effect in the program and are kept in HT_ThietLap; one separator for both, or an empty one, is refused.</summary>
    Private Sub Cmd_OK_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim dec = Txt_PhanCachThapPhan.Text, grp = Txt_PhanCachNhom.Text, dt = Txt_Format_Date.Text.Trim()
        If dec = "" OrElse grp = "" OrElse dt = "" OrElse dec = grp Then
            MsgBox("Phân cách thập phân và phân cách nhóm phải khác nhau; không để trống định dạng.", MsgBoxStyle.Exclamation)
            Return
        End If
        UseFormats(dec, grp, dt)
        For Each kv In {({"PHAN_CACH_THAP_PHAN", dec}), ({"PHAN_CACH_NHOM", grp}), ({"DINH_DANG_NGAY", dt})}
            AccExec("DELETE FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0; INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES (@p0, @p1)", kv(0), kv(1))
        Next
        Close()
    End Sub

    Private Shared Sub UseFormats(ByVal dec As String, ByVal grp As String, ByVal dt As String)
        Dim c = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
        c.NumberFormat.NumberDecimalSeparator = dec : c.NumberFormat.NumberGroupSeparator = grp : c.DateTimeFormat.ShortDatePattern = dt
        Threading.Thread.CurrentThread.CurrentCulture = c
        Globalization.CultureInfo.DefaultThreadCurrentCulture = c
    End Sub

    ''' <summary>The formats kept in HT_ThietLap, in force again when the main window reads the session; none kept leaves the culture.</summary>
    Friend Shared Sub UseKeptFormats()
        Dim f = {"PHAN_CACH_THAP_PHAN", "PHAN_CACH_NHOM", "DINH_DANG_NGAY"}.Select(Function(k) CStr(MenuForms.Scalar("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0", k))).ToArray()
        If Not f.Any(Function(v) String.IsNullOrEmpty(v)) Then UseFormats(f(0), f(1), f(2))
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
