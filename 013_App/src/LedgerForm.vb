#Region "Imports"
Imports System.Data.SqlClient
#End Region
''' <summary>
''' Ledger window. The designer half declares the menus, header fields and paging controls, and the
''' constructor here attaches their click and edit handlers.
''' </summary>
Public NotInheritable Class LedgerForm
    Dim adp As SqlDataAdapter
    Dim dt, dt_DVT, dt_NhomVT, dt_NhomVT_paging, dt_Config As DataTable
    Dim myCon As System.Data.SqlClient.SqlConnection
    Private Kenh As String, CnStr As String
    Dim DanhMuc As String
    Dim ChungTu As String
    Dim ID As String
    Dim ID_DMKH As String
    Dim Makho As String
    Dim MaLO As String
    Dim strSQL As String
    Dim msql, sqlktra As String
    Dim st_SoDong_DuocHienThi, st_SoDong_La As String
    Dim i_Tong_So_Dong As Integer
    Dim i_So_Dong_Tren_Trang As Integer
    Dim i_Tong_So_Trang As Integer
    Dim i_Trang_Hien_Hanh As Integer
    Dim i_Dong_Hien_Hanh As Integer
    Dim st_SoDong_Le As String

    Dim strLinkCell, strThangHang As String
    Dim strMaCV, strMaLoSXCV As String

    Dim strSoDuoi0_, strSoDuoi1_, strSoDuoi2_ As String
    Dim strSoDuoi3_, strSoDuoi4_, strSoDuoi5_ As String
    Dim strSoDuoi6_ As String
    Dim ArrConfig() As String
    Dim strSoDuoi7_, strSoDuoi8_ As String

    Dim strCongCuoi0_, strCongCuoi1_, strCongCuoi2_ As String
    Dim dlgKQ As System.Windows.Forms.DialogResult
    Dim CommandBuilder As SqlCommandBuilder
    Dim Ngay_dau_ky, Ngay_cuoi_ky As Integer

    Dim Tu_Dong_Dau As Integer
    Dim Tu_Dong_Cuoi As Integer
    Dim Kiem_Tra_Phan_Trang As Integer
    Dim Kiem_Tra_Phan_Trang_Tu As Integer

    Dim Tu_Trang_Dau As Integer
    Dim Tu_Trang_Cuoi As Integer
    Dim Tu_Trang_Truoc As Integer
    Dim Tu_Trang_Sau As Integer

    Dim Kiem_Tra_Ds_ChiTiet As Boolean
    Dim DynamicConditional_Grouping As Boolean
    Dim CoTinhToanButToanThue As Boolean

    Dim DS_TK_NO_0 As List(Of String)
    Dim DS_TK_CO_0 As List(Of String)
    Dim DS_TK_NO_1 As List(Of String)
    Dim DS_TK_CO_1 As List(Of String)
    Dim Assign_Config As Double

    Public CompanyCode As String
    Public BranchCode As String
    Public FiscalYear As String
    Public AccountCode As String
    Public UserCode As String
    Public UnitCode As String

    '--------
    Private strC_Makho As String
    Private strC_Tenkho As String
    Private strC_MaLo As String
    Private strC_Tenlo As String

    Private Dong_Hien_Hanh As String
    Private Trang_Hien_Hanh As String
    Private Tong_So_Trang As String
    Private Tong_So_Dong As String

    Dim strCongCuoi3_, strCongCuoi4_, strCongCuoi5_ As String

    'Tổng cộng
    Dim Tong_Cong_So_Dau As Xceed.Grid.SummaryRow
    Dim m_SoNgayDauKy As Date
    Dim m_SoNgayCuoiKy As Date
    Private bln_rows As Boolean
    Private bln_CoColumnFill As Boolean

    'Tìm kiếm trên lưới tìm kiếm
    Private bln_SetAutoFilter As Boolean
    Private bln_CheckFillter As Boolean
    Private bln_Enable_filter As Boolean
    Private bln_MoNhomVatTu As Boolean

    Dim ds_The As Xceed.Grid.InsertionRow

    Dim strMaBangCauHinh As String
    Dim strSQL_3 As String
    Public SelectedRowIndex As Integer

#Region "New"
    Public Sub New()
        MyBase.New()
        ' ReDim takes the upper bound, not the length, so the array holds exactly
        ' GetConstant(283316) elements, indexed from zero. A result of 5 gives ArrConfig(0) to
        ' ArrConfig(4). The array is sized before InitializeComponent, so it already exists when
        ' designer-created controls raise their first events.
        ReDim ArrConfig(ConstantLookup.GetConstant(283316) - 1)
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The handlers must be attached after InitializeComponent. Before it, these WithEvents
        ' fields are Nothing and AddHandler would throw. Each AddHandler adds one more
        ' subscription, so attaching the same handler again to an event makes it run twice per
        ' click.
        AddHandler Me.DetailItem02.ItemClick, AddressOf Me.DetailItem02_ItemClick
        AddHandler Me.SummaryItem01.ItemClick, AddressOf Me.SummaryItem01_ItemClick
        AddHandler Me.SummaryItem02.ItemClick, AddressOf Me.SummaryItem02_ItemClick
        AddHandler Me.SummaryItem03.ItemClick, AddressOf Me.SummaryItem03_ItemClick
        AddHandler Me.SummaryItem05.ItemClick, AddressOf Me.SummaryItem05_ItemClick
        AddHandler Me.OtherItem04.ItemClick, AddressOf Me.OtherItem04_ItemClick
        AddHandler Me.OtherItem05.ItemClick, AddressOf Me.OtherItem05_ItemClick
        AddHandler Me.OtherItem06.ItemClick, AddressOf Me.OtherItem06_ItemClick
        AddHandler Me.OtherItem07.ItemClick, AddressOf Me.OtherItem07_ItemClick
        AddHandler Me.OtherItem08.ItemClick, AddressOf Me.OtherItem08_ItemClick
        ' Grid edits go through these three handlers on the row template, in the order beginning,
        ' begun, ending.
        AddHandler Me.DataRowTemplate.EditBeginning, AddressOf Me.DataRowTemplate_EditBeginning
        AddHandler Me.DataRowTemplate.EditBegun, AddressOf Me.DataRowTemplate_EditBegun
        AddHandler Me.DataRowTemplate.EditEnding, AddressOf Me.DataRowTemplate_EditEnding
        AddHandler Me.LastRowButton.Click, AddressOf Me.LastRowButton_Click
        AddHandler Me.FirstRowButton.Click, AddressOf Me.FirstRowButton_Click
        AddHandler Me.RefreshButton.Click, AddressOf Me.RefreshButton_Click
        AddHandler Me.CurrentPageTextBox.Enter, AddressOf Me.CurrentPageTextBox_Enter
        AddHandler Me.LastPageButton.Click, AddressOf Me.LastPageButton_Click
        AddHandler Me.NextPageButton.Click, AddressOf Me.NextPageButton_Click
        AddHandler Me.PreviousPageButton.Click, AddressOf Me.PreviousPageButton_Click
        AddHandler Me.FirstPageButton.Click, AddressOf Me.FirstPageButton_Click
        AddHandler Me.ShowAllButton.Click, AddressOf Me.ShowAllButton_Click
        AddHandler Me.DetailItem13.ItemClick, AddressOf Me.DetailItem13_ItemClick
        AddHandler Me.OtherItem09.ItemClick, AddressOf Me.OtherItem09_ItemClick
        AddHandler Me.OtherItem10.ItemClick, AddressOf Me.OtherItem10_ItemClick
        AddHandler Me.DetailItem14.ItemClick, AddressOf Me.DetailItem14_ItemClick
    End Sub
#End Region

End Class
