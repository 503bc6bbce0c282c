Imports System.Data.SqlClient
''' <summary>
''' The designer part supplies the XtraForm base and the controls, and NotInheritable applies to the
''' whole combined class.
''' </summary>
Public NotInheritable Class ExportStockForm

    Private ConnectionString As SqlConnection
    Private da1 As SqlDataAdapter
    Private dt1 As DataTable
    Private StrSQL As String
    Dim StrPxh As String
    Dim StrPxdon As String
    Dim StrNgayXuat As String
    Dim StrNgayGhi As String
    Dim StrMadt As String
    Dim StrTendt As String
    Dim StrMadm As String
    Dim StrTentk As String
    Dim StrMatk As String
    Dim StrNo As String
    Dim StrCo As String
    Dim StrGhiChu As String
    Dim StrTenmh As String
    Dim StrMamh As String
    Dim Strsh As String
    Dim StrDvt As String
    Dim idx As Integer
    Dim RowView As DataRow
    Dim SLCK As Double
    Dim balamcu As Boolean

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached here, after InitializeComponent, because the controls are Nothing
        ' before that call. Each one is added once per form instance.
        AddHandler TotalExportText.KeyDown, AddressOf TotalExportText_KeyDown
        AddHandler TotalExportText.EditValueChanged, AddressOf TotalExportText_EditValueChanged
        AddHandler BatchGrid.KeyDown, AddressOf BatchGrid_KeyDown
        AddHandler SelectedTotalText.KeyDown, AddressOf SelectedTotalText_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler RefreshButton.Click, AddressOf RefreshButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler UnitPriceText.KeyDown, AddressOf UnitPriceText_KeyDown
    End Sub

End Class
