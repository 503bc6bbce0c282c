Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Public NotInheritable Class DebtRatioForm
    Private Msql As SqlConnection
    Private Msql_Da As SqlDataAdapter
    Private MDt As DataTable
    Private Processing As Integer
    Private Hsopen As Integer
    Private Hoso As String
    Private MaChuky As String
    Private Prefix_ma As String
    Private MaSanPham As String
    Private MadvQl As String
    Private tensanpham As String
    Private TyLe As Double
    Private Du_lieu_thay_doi As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent. The control fields stay Nothing
        ' until it runs, and attaching to them earlier would throw.
        AddHandler Me.FormClosing, AddressOf DebtRatioForm_FormClosing
        AddHandler Me.Load, AddressOf DebtRatioForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ItemGrid.KeyDown, AddressOf ItemGrid_KeyDown
        AddHandler SupplierLookup.KeyDown, AddressOf SupplierLookup_KeyDown
        AddHandler RatioBox.KeyDown, AddressOf RatioBox_KeyDown
        ' EditValueChanged also fires when code assigns RatioBox's value, not only when the user
        ' types. Its handler therefore runs whenever the box is filled programmatically.
        AddHandler RatioBox.EditValueChanged, AddressOf RatioBox_EditValueChanged
        AddHandler RatioPercentBox.KeyDown, AddressOf RatioPercentBox_KeyDown
        AddHandler MonthBox.KeyDown, AddressOf MonthBox_KeyDown
        AddHandler MachineLookup.KeyDown, AddressOf MachineLookup_KeyDown
    End Sub
End Class
