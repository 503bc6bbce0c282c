' Lists the materials table dmvt in the grid, sorted by code. It then relabels the three columns,
' taking each caption from KH0_l.N1Cuibap_KM4 given an accented and an unaccented form.
Imports System.Data
Imports System.Data.SqlClient
Public NotInheritable Class ItemListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Dim dtgrid As DataTable, da As SqlDataAdapter, cnn As SqlConnection
    Dim EnglishLang As String

    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf ItemListForm_Load
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainGrid.KeyDown
        If e.KeyCode = Keys.F12 Then Me.Close()
    End Sub

    ''' <summary>The materials and goods, captions in the program's language (EnglishLang: unaccented).</summary>
    Private Sub ItemListForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        EnglishLang = gNgonNgu
        FillList(MainGrid, "dmvt", "SELECT Ma_vt, Ten_vt, Dvt FROM dmvt ORDER BY Ma_vt")
        ' Each entry holds a field name, an accented caption and an unaccented caption. For
        ' example, "Dvt|Đơn vị tính|Don vi tinh" splits so that s(0) = Dvt picks the column and
        ' s(1), s(2) go to KH0_l.N1Cuibap_KM4.
        For Each c In {"Ma_vt|Mã vật tư|Ma vat tu", "Ten_vt|Tên vật tư|Ten vat tu", "Dvt|Đơn vị tính|Don vi tinh"}
            Dim s = c.Split("|"c)
            MainGridView.Columns(s(0)).Caption = KH0_l.N1Cuibap_KM4(s(1), s(2))
        Next
    End Sub
End Class
