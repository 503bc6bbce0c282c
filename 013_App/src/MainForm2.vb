Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Xceed.Grid.Editors
Imports Infragistics.Win.UltraWinGrid
Partial Public NotInheritable Class MainForm2
  Dim myConnect As SqlConnection
  Dim CSB As SqlCommandBuilder
  ''' <summary>
  ''' VB array bounds are upper indexes, so subtracting 1 makes each array hold exactly the
  ''' looked-up number of elements, indexed from 0. These initializers run before the constructor
  ''' body, so the lookups happen before InitializeComponent, and a failing lookup stops the form
  ''' from being constructed.
  ''' </summary>
  Dim BRAVALIA_da(ConstantLookup.GetConstant(311216) - 1) As SqlDataAdapter
  Dim BRAVALIA_dt(ConstantLookup.GetConstant(311220) - 1) As DataTable
  Dim BRAVALIA_dtChiPhi(ConstantLookup.GetConstant(311224) - 1) As DataTable
  Dim KTDM_dt(ConstantLookup.GetConstant(311228) - 1) As DataTable
  Dim arrKT_TableName(ConstantLookup.GetConstant(311232) - 1) As String
  Dim arrKT_SpName(ConstantLookup.GetConstant(311236) - 1) As String
  Dim arrKT_ID_Them(ConstantLookup.GetConstant(311240) - 1) As String
  Dim arrKT_ForeignKey(ConstantLookup.GetConstant(311244) - 1) As String
  Dim arrKT_PrimaryKey(ConstantLookup.GetConstant(311248) - 1) As String
  Dim arrKT_Caption(ConstantLookup.GetConstant(311252) - 1) As String
  Dim arrKT_Filter(ConstantLookup.GetConstant(311256) - 1) As String
  Dim arrKT_Sort(ConstantLookup.GetConstant(311260) - 1) As String
  ''' <summary>
  ''' In VB.NET every name in this list gets the trailing type, so all four are String, not Object.
  ''' </summary>
  Dim MaNguon, strThoikhauhao, strMaCuaSo, strTenCuaSo As String
  Dim mzStrBc_ten(ConstantLookup.GetConstant(311264) - 1) As String
  Dim mzStrBc_ten_goc(ConstantLookup.GetConstant(311268) - 1) As String
  Dim mzSttBc(ConstantLookup.GetConstant(311272) - 1) As String
  Dim mzSttBc_goc(ConstantLookup.GetConstant(311276) - 1) As String
  Dim mzBien_Bao_Cao(ConstantLookup.GetConstant(311280) - 1) As String
  Dim mzBien_Bao_Cao_Goc(ConstantLookup.GetConstant(311284) - 1) As String
  Dim mzBien_Bao_Cao_1(ConstantLookup.GetConstant(311288) - 1) As String
  Dim mzBien_Bao_Cao_Goc_1(ConstantLookup.GetConstant(311292) - 1) As String
  Dim mzStrDulieubang(ConstantLookup.GetConstant(311296) - 1) As String
  Dim nKT1, vNam_Truoc, NgayGhiTomTat As Integer
  Dim arrKT_ID(ConstantLookup.GetConstant(311300) - 1) As Integer
  Dim arrKT_Form_Index(ConstantLookup.GetConstant(311304) - 1) As Integer
  Dim arrKq(ConstantLookup.GetConstant(311308) - 1) As Integer
  Dim Kt_Edited As Boolean
  Dim arrKT_Ktt(ConstantLookup.GetConstant(311312) - 1) As Boolean
  Dim arrKT_Su_Dung_Ma_Dong(ConstantLookup.GetConstant(311316) - 1) As Boolean
  Dim arrKT_Edit(ConstantLookup.GetConstant(311320) - 1) As Boolean
  Dim arrKT_Xem(ConstantLookup.GetConstant(311324) - 1) As Boolean
  Dim arrKT_Sua(ConstantLookup.GetConstant(311328) - 1) As Boolean
  Dim arrKT_Them(ConstantLookup.GetConstant(311332) - 1) As Boolean
  Dim arrKT_Xoa(ConstantLookup.GetConstant(311336) - 1) As Boolean
  Dim arrKT_Ghi(ConstantLookup.GetConstant(311340) - 1) As Boolean
  Dim arrKT_Xuat(ConstantLookup.GetConstant(311344) - 1) As Boolean
  Dim mzDs_bc As Boolean
  Dim arrKT_Choose(ConstantLookup.GetConstant(311348) - 1) As Boolean
  Dim arrKT_Loc(ConstantLookup.GetConstant(311352) - 1) As Boolean
  Dim mzDe_Lai_Dong_Trong As Boolean
  Dim myCT, myCT1, myTK As DataTable
  Dim arrKT_MARIN(ConstantLookup.GetConstant(311356) - 1) As Double
  ''' <summary>
  ''' These export arrays are public, so other code can read and write them directly. Their sizes
  ''' come from separate lookups.
  ''' </summary>
  Public ExportColumns(ConstantLookup.GetConstant(311360) - 1) As String
  Public ExportHeaders(ConstantLookup.GetConstant(311364) - 1) As String
  Public ExportFormats(ConstantLookup.GetConstant(311368) - 1) As String
  Public ExportTitles(ConstantLookup.GetConstant(311372) - 1) As String
  Public ExportFooters(ConstantLookup.GetConstant(311376) - 1) As String
  Public ExportPaths(ConstantLookup.GetConstant(311380) - 1) As String
  Public ExportNotes(ConstantLookup.GetConstant(311384) - 1) As String
  Public ExportSheets(ConstantLookup.GetConstant(311388) - 1) As String
  Public ExportFilters(ConstantLookup.GetConstant(311392) - 1) As String
  Public ExportGroups(ConstantLookup.GetConstant(311396) - 1) As String
  Public ExportTotals(ConstantLookup.GetConstant(311400) - 1) As String
  Public ExportCount As Integer
  Private mzStrDuLieuChuoi As String, mzStrDuLieuChuoi_Goc As String
  Private st_Goc, st_Bold As String
  Private mzTTBC_MauBC, mzTTBC_LINHs As String
  Private mzTenBartenderDefault As String

  ''' <summary>
  ''' Wiring must stay after InitializeComponent. Until it runs the WithEvents fields are Nothing,
  ''' and AddHandler on them would throw.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
    ' These events are hooked only through AddHandler. Adding a Handles clause for the same event
    ' would make that handler run twice per event.
    AddHandler Me.FormClosed, AddressOf MainForm2_FormClosed
    AddHandler Me.FormClosing, AddressOf MainForm2_FormClosing
    AddHandler Me.Load, AddressOf MainForm2_Load
    AddHandler B1MoNhapps.ItemClick, AddressOf B1MoNhapps_ItemClick
    AddHandler B03Item08.ItemClick, AddressOf B03Item08_ItemClick
    AddHandler B03Item09.ItemClick, AddressOf B03Item09_ItemClick
    AddHandler B03Item13.ItemClick, AddressOf B03Item13_ItemClick
    AddHandler B03Item16.ItemClick, AddressOf B03Item16_ItemClick
    AddHandler B03Item17.ItemClick, AddressOf B03Item17_ItemClick
    AddHandler B05Item05.ItemClick, AddressOf B05Item05_ItemClick
    AddHandler B05Item06.ItemClick, AddressOf B05Item06_ItemClick
  End Sub
End Class
