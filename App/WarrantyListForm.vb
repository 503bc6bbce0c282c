' Lists the Bao_hanh warranty records with the latest expiry first. A computed status column is
' filled by FillList, which receives G.Von_bang_ngay after the query for @p0.
Imports System.Data
Imports System.Data.SqlClient

Public NotInheritable Class WarrantyListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection
    Dim EnglishLang As String, cmd As SqlCommand

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf WarrantyListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

    ''' <summary>The warranties (Bao_hanh) by IMEI, each with whether it still holds on the working date.</summary>
    Private Sub WarrantyListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        EnglishLang = gNgonNgu
        ' A Han_bh equal to @p0 still counts as covered. A NULL Han_bh fails the comparison and
        ' gets the ELSE text, and descending order puts those NULL rows last.
        FillList(MainGrid, "Bao_hanh", "SELECT Imei, Ma_vt, Ma_kh, So_hd, Ngay_ban, Han_bh, CASE WHEN Han_bh >= @p0 THEN N'Còn bảo hành' ELSE N'Hết bảo hành' END AS Tinh_trang FROM Bao_hanh ORDER BY Han_bh DESC", G.Von_bang_ngay)
    End Sub
End Class
