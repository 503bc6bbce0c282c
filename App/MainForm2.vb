' Opens database catalog tables in tab pages of grids, so that each table can be viewed or edited,
' then saved, reverted, reloaded or closed. Load first fills the map from menu items to table
' names and the shared connection, so it must run before any table opens. Each tab index is also
' the index into the parallel per-tab arrays of adapter, table, name, caption and edit flag. A
' non-Nothing name in arrKT_TableName marks a tab as in use, and TabOf, FreeTab and Current all
' rely on that. Closing the form asks about unsaved edits, and closing it disposes the shared
' connection.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports Xceed.Grid.Editors
Imports Infragistics.Win.UltraWinGrid
Partial Public NotInheritable Class MainForm2
  Dim myConnect As SqlConnection
  ''' <summary>
  ''' OpenTable replaces this with each new table, so the field only holds the builder of the latest
  ''' adapter. Each builder supplies the insert, update and delete commands that its adapter's
  ''' Update uses in Save.
  ''' </summary>
  Dim CSB As SqlCommandBuilder
  ''' <summary>
  ''' Together with BRAVALIA_dt, arrKT_TableName, arrKT_Caption and arrKT_Edit, this array is
  ''' indexed by tab position, and OpenTable grows all five together when it uses a tab beyond their
  ''' end.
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
  ''' <summary>
  ''' Set by FormClosing to whether any open table still holds changes that are not written.
  ''' </summary>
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

  Public Sub New()
    InitializeComponent()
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
    AddHandler B1MoBravalia.ItemClick, AddressOf B1MoBravalia_ItemClick
    AddHandler TabBravalia.SelectedIndexChanged, AddressOf TabBravalia_SelectedIndexChanged
  End Sub

  ''' <summary>
  ''' Maps each table menu item to its table name, and is filled once in Load. Several items can
  ''' share one table, for example an open item and a balance item.
  ''' </summary>
  Private ReadOnly _tables As New Dictionary(Of BarItem, String)

  ''' <summary>
  ''' The session in the header; each table item opens its catalog table of the session's
  ''' database, and is enabled where the database has that table.
  ''' </summary>
  Private Sub MainForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
    LblTenCongTy.Text = MenuForms.CompanyName()
    TxtDatabase.Text = ConnectionStrings.DatabaseName
    TxtThang.Text = CStr(Month(G.Von_bang_ngay))
    TxtNam.Text = CStr(N())
    LblMayTinh.Text = Environment.MachineName
    myConnect = NewConnection()
    Dim have As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    ' Gathers every table name in the database, so that a menu item is enabled only where its
    ' table exists. The name match ignores case.
    Using r = New SqlCommand("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES", myConnect).ExecuteReader()
      While r.Read()
        have.Add(r.GetString(0))
      End While
    End Using
    Dim table As String = Nothing
    ' The list is read in order: a string sets the current table, and each bar item after it maps
    ' to that table until the next string. For example, B1MoKttk and XemSoDuKttk both map to
    ' "dmtk".
    For Each m In {"dmtk", B1MoKttk, XemSoDuKttk, "dmdtpn", B1MoKtdtpn, "dmvt", B1MoKtdm, XemSoDuKtdm, "bDanhMucMaKhoHang", B1MoKtdmkho, XemSoDuKtdmkho,
        "ktdmlo", B1MoKtdmlo, XemSoDuKtdmlo, "ktcn", B1MoKtcn, XemSoDuKtcn, "kthoadon", B1MoKthoadon, XemSoDuKthoadon, "Vc_hop_dong", B1MoKtHd, XemSoDuKtHd,
        "ktcnct", B1MoKtcnCt, XemSoDuKtcnCt, "ktcnctu", B1MoKtcnCtu, XemSoDuKtcnCtu, "ktytcp", B1MoKtytcp, "ktcp", B1MoKtcp, "ktcpct", B1MoKtcpCt,
        "ktgtct", B1MoKtgtct, XemSoDuKtgtct, "kttscd", B1MoKttscd, "ktcpcpb", B1MoKtcpcpb, "ktdinhmuc", B1MoKtdinhmuc, "dmct", B1MoKtlctg}
      ' String entries only move the current table and register nothing.
      If TypeOf m Is String Then table = CStr(m) : Continue For
      Dim item = CType(m, BarItem)
      _tables(item) = table
      item.Enabled = have.Contains(table)
      AddHandler item.ItemClick, AddressOf OpenTable_ItemClick
    Next
    ' The open-all item is enabled only when at least one table item is enabled.
    B1MoBravalia.Enabled = _tables.Keys.Any(Function(i) i.Enabled)
    B1MoNhapps.Enabled = f_L_Menu.Bar_NhapPs_01.Enabled
    ShowRows()
  End Sub

  Private Function Grid(ByVal i As Integer) As UltraGrid
    ' Takes the first grid on the tab page. First throws if the page holds none.
    Return TabBravalia.TabPages(i).Controls.OfType(Of UltraGrid)().First()
  End Function

  ''' <summary>
  ''' The tab of the table, or -1.
  ''' </summary>
  Private Function TabOf(ByVal table As String) As Integer
    ' The table names are compared without case, and free slots (Nothing) never match.
    Return Array.FindIndex(arrKT_TableName, Function(t) String.Equals(t, table, StringComparison.OrdinalIgnoreCase))
  End Function

  ''' <summary>
  ''' The first tab that holds no table, -1 when all do.
  ''' </summary>
  Private Function FreeTab() As Integer
    Dim i = Array.FindIndex(arrKT_TableName, Function(t) t Is Nothing)
    ' When every slot in the array is used, the next index past its end is still free if there are
    ' more tab pages than slots. For example, 3 filled slots with 5 tabs returns 3, but with 3
    ' tabs it returns -1.
    If i < 0 Then i = arrKT_TableName.Length
    Return If(i < TabBravalia.TabPages.Count, i, -1)
  End Function

  ''' <summary>
  ''' Opens the table in the first free tab (or brings forward the tab that holds it), editable
  ''' unless it is only viewed. The per-tab arrays grow as tabs are used.
  ''' </summary>
  Private Sub OpenTable(ByVal table As String, ByVal caption As String, ByVal edit As Boolean)
    ' If the table is already open, its tab only comes forward, keeping its first caption and edit
    ' mode even when it is opened again from the other menu.
    Dim i = TabOf(table)
    If i < 0 Then
      i = FreeTab()
      If i < 0 Then MsgBox("Đã mở đủ " & TabBravalia.TabPages.Count & " bảng; hãy đóng bớt một bảng.", MsgBoxStyle.Exclamation) : Return
      ' Only these five per-tab arrays are grown, so each one always covers index i before it is
      ' written.
      If i > UBound(arrKT_TableName) Then ReDim Preserve BRAVALIA_da(i), BRAVALIA_dt(i), arrKT_TableName(i), arrKT_Caption(i), arrKT_Edit(i)
      ' Every adapter shares the one connection from Load. The table name comes from the fixed
      ' list in Load.
      BRAVALIA_da(i) = New SqlDataAdapter("SELECT * FROM [" & table & "]", myConnect)
      CSB = New SqlCommandBuilder(BRAVALIA_da(i))
      BRAVALIA_dt(i) = New DataTable(table)
      BRAVALIA_da(i).Fill(BRAVALIA_dt(i))
      arrKT_TableName(i) = table
      arrKT_Caption(i) = caption
      arrKT_Edit(i) = edit
      Grid(i).DataSource = BRAVALIA_dt(i)
      Grid(i).ReadOnly = Not edit
      Grid(i).AllowUserToAddRows = edit
      TabBravalia.TabPages(i).Text = caption
    End If
    TabBravalia.SelectedIndex = i
    ShowRows()
  End Sub

  Private Sub OpenTable_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    ' An item linked in the balance menu opens its table read-only with a "Số dư: " caption
    ' prefix. Any other item opens the table editable under its own caption.
    Dim viewOnly = XemSoDu.ItemLinks.Any(Function(l) l.Item Is e.Item)
    OpenTable(_tables(e.Item), If(viewOnly, "Số dư: ", "") & e.Item.Caption, Not viewOnly)
  End Sub

  Private Sub B1MoBravalia_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    For Each item In _tables.Keys.Where(Function(x) x.Enabled AndAlso B1.ItemLinks.Any(Function(l) l.Item Is x))
      ' Stops at the first table that is not open once no tab is free, instead of letting
      ' OpenTable warn once for every remaining item.
      If TabOf(_tables(item)) < 0 AndAlso FreeTab() < 0 Then Exit For
      OpenTable(_tables(item), item.Caption, True)
    Next
  End Sub

  Private Sub B1MoNhapps_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    ' Forwards to the other menu's item; this item's enabled state was copied from it in Load.
    f_L_Menu.Bar_NhapPs_01.PerformClick()
  End Sub

  ''' <summary>
  ''' The tab on view, -1 when it holds no table.
  ''' </summary>
  Private Function Current() As Integer
    Dim i = TabBravalia.SelectedIndex
    ' The bounds check is needed because there can be more tabs than array slots until OpenTable
    ' grows the arrays.
    Return If(i >= 0 AndAlso i <= UBound(arrKT_TableName) AndAlso arrKT_TableName(i) IsNot Nothing, i, -1)
  End Function

  ''' <summary>
  ''' Writes the edits of the table on view to the database.
  ''' </summary>
  Private Function Save(ByVal i As Integer) As Boolean
    ' With no table on view, or with a read-only one, there is nothing to write, so the result is
    ' success. FormClosing relies on this.
    If i < 0 OrElse Not arrKT_Edit(i) Then Return True
    ' Commits the cell being edited and then the pending row, so that both reach the DataTable
    ' before Update.
    Grid(i).EndEdit()
    Grid(i).BindingContext(BRAVALIA_dt(i)).EndCurrentEdit()
    ' Empty rows that the grid's new row left are not rows to write.
    For Each r In BRAVALIA_dt(i).Rows.Cast(Of DataRow)().Where(Function(x) x.RowState = DataRowState.Added AndAlso x.ItemArray.All(Function(v) IsDBNull(v))).ToList()
      r.Delete()
    Next
    Try
      ' Update sends added, changed and deleted rows through the builder's commands, and n counts
      ' the rows written. A failure returns False, and FormClosing then keeps the window open.
      Dim n = BRAVALIA_da(i).Update(BRAVALIA_dt(i))
      BarStaticItem1.Caption = "Đã ghi " & n & " dòng của bảng " & arrKT_Caption(i)
      Return True
    Catch ex As Exception
      MsgBox("Không ghi được bảng " & arrKT_Caption(i) & ": " & ex.Message, MsgBoxStyle.Exclamation)
      Return False
    End Try
  End Function

  Private Sub B03Item08_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Save(Current())
    ShowRows()
  End Sub

  Private Sub B03Item09_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Dim i = Current()
    If i < 0 Then Return
    Grid(i).CancelEdit()
    ' Restores changed and deleted rows and drops added ones, back to the last fill or save.
    BRAVALIA_dt(i).RejectChanges()
    ShowRows()
  End Sub

  Private Sub B03Item13_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Dim i = Current()
    If i < 0 OrElse Not arrKT_Edit(i) Then Return
    Grid(i).Focus()
    ' Moves to the grid's new-row line so that typing starts a new record, but only on an editable
    ' table.
    Grid(i).CurrentCell = Grid(i).Rows(Grid(i).NewRowIndex).Cells(0)
  End Sub

  Private Sub B03Item16_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Dim i = Current()
    If i < 0 OrElse Not arrKT_Edit(i) Then Return
    ' Takes the selected rows plus the current row, once each, and leaves out the new-row
    ' placeholder, which has no data row behind it.
    Dim rows = Grid(i).SelectedRows.Cast(Of DataGridViewRow)().Concat(If(Grid(i).CurrentRow Is Nothing, {}, {Grid(i).CurrentRow})).Distinct().Where(Function(r) Not r.IsNewRow).ToList()
    For Each r In rows
      ' Only marks the row as deleted; the database changes on Save, and Revert brings the row
      ' back.
      CType(r.DataBoundItem, DataRowView).Row.Delete()
    Next
    ShowRows()
  End Sub

  Private Sub B03Item17_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    Dim i = Current()
    If i < 0 Then Return
    ' Clearing first drops all unsaved edits, so Fill reloads the table exactly as the database
    ' holds it.
    BRAVALIA_dt(i).Clear()
    BRAVALIA_da(i).Fill(BRAVALIA_dt(i))
    ShowRows()
  End Sub

  Private Sub CloseTable(ByVal i As Integer)
    ' Drops the data without saving or asking. The caption and edit flag stay in their arrays
    ' until OpenTable reuses the slot.
    Grid(i).DataSource = Nothing
    TabBravalia.TabPages(i).Text = "Bảng " & (i + 1)
    BRAVALIA_da(i) = Nothing
    BRAVALIA_dt(i) = Nothing
    ' Clearing the name frees this slot for FreeTab.
    arrKT_TableName(i) = Nothing
  End Sub

  Private Sub B05Item05_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    If Current() >= 0 Then CloseTable(Current())
    ShowRows()
  End Sub

  Private Sub B05Item06_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
    For i = 0 To UBound(arrKT_TableName)
      ' Closes every open tab without saving.
      If arrKT_TableName(i) IsNot Nothing Then CloseTable(i)
    Next
    ShowRows()
  End Sub

  Private Sub TabBravalia_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
    ShowRows()
  End Sub

  ''' <summary>
  ''' The table on view and its rows: shown of all (rows deleted but not yet saved left out).
  ''' </summary>
  Private Sub ShowRows()
    Dim i = Current()
    LblCuaSoNhom.Text = If(i < 0, "", arrKT_Caption(i))
    ' DefaultView leaves out rows marked deleted, while Rows still counts them. For example, 10
    ' rows with 2 deleted but not saved show "Số dòng: 8/10".
    LblSodongLocTongSodong.Text = If(i < 0, "", "Số dòng: " & BRAVALIA_dt(i).DefaultView.Count & "/" & BRAVALIA_dt(i).Rows.Count)
  End Sub

  ''' <summary>
  ''' Edits not yet saved are saved, dropped or keep the window open, as the user answers.
  ''' </summary>
  Private Sub MainForm2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
    ' GetChanges returns Nothing for a table with no pending changes. Slots of closed tabs are
    ' Nothing and are skipped.
    Kt_Edited = BRAVALIA_dt.Any(Function(t) t IsNot Nothing AndAlso t.GetChanges() IsNot Nothing)
    If Not Kt_Edited Then Return
    Select Case MsgBox("Ghi các thay đổi trước khi đóng?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
      Case MsgBoxResult.Yes
        For i = 0 To UBound(arrKT_TableName)
          ' Every open table is tried even after one fails, and any failure keeps the window open.
          ' Answering No closes and discards all edits.
          If arrKT_TableName(i) IsNot Nothing AndAlso Not Save(i) Then e.Cancel = True
        Next
      Case MsgBoxResult.Cancel
        e.Cancel = True
    End Select
  End Sub

  Private Sub MainForm2_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
    ' Every adapter used this connection, so it is released only once the form is gone.
    If myConnect IsNot Nothing Then myConnect.Dispose()
  End Sub
End Class
