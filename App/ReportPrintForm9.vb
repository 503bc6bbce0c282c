' Lets the user choose a period, customer, region and accounts, queries VIEW_CT, and uses the
' first result row to fill filter, sort and group-by templates that are then applied to a grid
' passed in by the caller. The caller first calls loadform to bind its form and grid, adjust the
' layout and build the account lookups. loadform's Show call raises Load, which sets the default
' period, the connection cnnew and the combos before loadform goes on to query. The OK button
' reloads and autofits the grid, and the list-all button sends the revenue ledger to an Excel
' export. Period state lives in the shared cls object, which the month combo and the date editors
' keep in step.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public NotInheritable Class ReportPrintForm9
    Dim cnnew As SqlClient.SqlConnection
    Dim cmnew As SqlClient.SqlCommand
    ''' <summary>
    ''' Only touched when the form closes, where it is made visible if an Excel instance is held.
    ''' </summary>
    Dim excelapp As Microsoft.Office.Interop.Excel.Application
    Dim excelWb As Microsoft.Office.Interop.Excel.Workbook
    Dim excelwe As Microsoft.Office.Interop.Excel.Worksheet
    Dim sSaveAS As String, sFilename As String
    Dim sMa_Dvcs As String
    Dim sNhom_hang As String
    Dim sMadm As String
    Dim sMa_Tkno As String
    Dim DenNgay As Date, TuNgay As Date, i As Date
    Private _luoi_chon_mau As String
    Private _luoi_chon_ma_kh As String
    Private _luoi_chon_nv_ban As String
    Private _luoi_chon_ma_ct As String
    Private _luoi_chon_so_hop_dong As String
    Private _luoi_chon_nhom_hh As String
    Private _luoi_chon_vu_viec As String
    Private _luoi_chon_ma_tiep_thi As String
    ''' <summary>
    ''' Set by the first loadform call only. our_grid is late-bound and receives RowFilter,
    ''' SortString, GroupByString and BestFitColumns.
    ''' </summary>
    Dim form_goc As Form, _ma_form_goc As String, our_grid As Object
    ''' <summary>
    ''' Three-digit account codes starting with 5, 1 and 6. loadform refills them on every call.
    ''' </summary>
    Dim arlist_tk_doanh_thu As List(Of String), arlist_tk_no As List(Of String), arlist_tk_co_gia_von As List(Of String)

    Private _menu_id As Integer
    Private _menu_tag As String
    ''' <summary>
    ''' True only between the end of Load and FormClosing. Load_Data_Grid uses the form's own filter
    ''' only while it is set.
    ''' </summary>
    Private _formload As Boolean

    Public Sub New()
        InitializeComponent()
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler RegionCombo.KeyDown, AddressOf RegionCombo_KeyDown
        AddHandler SalesRepCombo.KeyDown, AddressOf SalesRepCombo_KeyDown
        AddHandler VoucherTypeCombo.KeyDown, AddressOf VoucherTypeCombo_KeyDown
        AddHandler ContractNoCombo.KeyDown, AddressOf ContractNoCombo_KeyDown
        AddHandler CustomerCombo.KeyDown, AddressOf CustomerCombo_KeyDown
        AddHandler Cbo_nhom_hh.KeyDown, AddressOf Cbo_nhom_hh_KeyDown
        AddHandler DmcoCombo.KeyDown, AddressOf DmcoCombo_KeyDown
        AddHandler MarketingCombo.KeyDown, AddressOf MarketingCombo_KeyDown
        AddHandler cboThang.SelectionChanged, AddressOf cboThang_SelectionChanged
    End Sub

    Private Sub Cmdthoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Caller, grid and origin code are kept from the first call. Menu id and tag are overwritten
    ''' on every call.
    ''' </summary>
    Public Sub loadform(ByVal ma_form_goc As String, ByVal form_goc As Form, ByVal our_grid As Object, Optional _menu_id As Integer = 0, Optional _menu_tag As String = "")
        If _ma_form_goc = "" Then _ma_form_goc = ma_form_goc
        If Me.form_goc Is Nothing Then Me.form_goc = form_goc
        If Me.our_grid Is Nothing Then Me.our_grid = our_grid
        Me._menu_id = _menu_id
        Me._menu_tag = _menu_tag
        Select Case ma_form_goc
            Case "sao_ke_chi_tiet_khach_hang"
                Me.Text = fr.GetLanguage("UTF8_sao_ke_chi_tiet_khach_hang")
                ' With no menu id and no tag, the filter group is hidden and the four controls
                ' below it move up by its height, so no gap is left.
                If _menu_id = 0 AndAlso _menu_tag = "" Then
                    Me.FilterGroup.Visible = False
                    Me.DebitAccountLabel.Top -= Me.FilterGroup.Height
                    Me.VoucherTypeLabel.Top -= Me.FilterGroup.Height
                    Me.DebitAccountEditor.Top -= Me.FilterGroup.Height
                    Me.VoucherTypeCombo.Top -= Me.FilterGroup.Height
                End If
        End Select
        Dim sSQL As String
        Call _focus(form_goc)
        ' The first Show raises Load, which assigns cnnew. The Get_List_From_Sql calls below
        ' therefore need this line to run before them.
        Me.Show()
        ' Without region access, the region label and combo are hidden, and the combo filled in
        ' Load is left unused.
        If Not danhmuc_chung_forvungmien_access_allow_or_not(objmauins, "tit_ma_vung") Then
            RegionLabel.Visible = False
            RegionCombo.Visible = False
        Else
            Call Load_Ma_dvcs(RegionCombo)
        End If
        ' Creates the XML template folder under the company path when it is missing, so later
        ' template work finds it.
        If Not My.Computer.FileSystem.DirectoryExists(fr.ICP.LinkpathCongty & "\Return\Templates\XML") Then My.Computer.FileSystem.CreateDirectory(fr.ICP.LinkpathCongty & "\Return\Templates\XML")

        'danh mục tài khoản có gốc là ma_tk
        If user_tk_truy_cap Is Nothing OrElse user_tk_truy_cap.Count = 0 Then
            ' Without account restrictions for the user, both lookups and the three lists take
            ' every matching account.
            sSQL = "select a.Tk, b.ten_tk, b.Tk_me,b.ma_so_thue,b.dia_chi from INFORMATION_SCHEMA.COLUMNS a left join view_danh_muc_tai_khoan b on a.tk=b.tk where table_name='VIEW_CT' and (column_name='ma_tk' or COLUMN_NAME='TK_DT')"
            ft.Lookup(DebitAccountEditor, sSQL)
            ft.Lookup(RevenueAccountEditor, sSQL)

            arlist_tk_doanh_thu = Get_List_From_Sql("SELECT TK FROM INFORMATION_SCHEMA.COLUMNS where TK like '5%' AND len(TK)=3 and table_name='VIEW_CT' and (column_name='ma_tk' or COLUMN_NAME='TK_DT')", cnnew)
            arlist_tk_no = Get_List_From_Sql("SELECT TK FROM INFORMATION_SCHEMA.COLUMNS where TK like '1%' AND len(TK)=3 and table_name='VIEW_CT' and column_name='TK_No'", cnnew)
            arlist_tk_co_gia_von = Get_List_From_Sql("SELECT TK FROM INFORMATION_SCHEMA.COLUMNS where TK like '6%' AND len(TK)=3 and table_name='VIEW_CT'", cnnew)
        Else
            ' With restrictions, each query is also limited by the clause that
            ' Get_Where_For_User_Nhom_Tk builds from the user's account groups.
            sSQL = "select a.Tk, b.ten_tk, b.Tk_me,b.ma_so_thue,b.dia_chi from view_danh_muc_tai_khoan b  inner join (select * from INFORMATION_SCHEMA.COLUMNS where table_name='VIEW_CT' and (column_name='ma_tk' or COLUMN_NAME='TK_DT')) a on a.tk=b.tk " & _
                    " where " & Get_Where_For_User_Nhom_Tk(user_tk_truy_cap, "b.tk")
            ft.Lookup(DebitAccountEditor, sSQL)
            ft.Lookup(RevenueAccountEditor, sSQL)

            arlist_tk_doanh_thu = Get_List_From_Sql("SELECT B.TK FROM INFORMATION_SCHEMA.COLUMNS A INNER JOIN VIEW_DANH_MUC_TAI_KHOAN B ON A.TK=B.TK where B.TK like '5%' AND len(B.TK)=3 and table_name='VIEW_CT' and (column_name='ma_tk' or COLUMN_NAME='TK_DT') AND " & Get_Where_For_User_Nhom_Tk(user_tk_truy_cap, "B.tk"), cnnew)
            arlist_tk_no = Get_List_From_Sql("SELECT B.TK FROM INFORMATION_SCHEMA.COLUMNS A INNER JOIN VIEW_DANH_MUC_TAI_KHOAN B ON A.TK=B.TK where B.TK like '1%' AND len(B.TK)=3 and table_name='VIEW_CT' and column_name='TK_No' AND " & Get_Where_For_User_Nhom_Tk(user_tk_truy_cap, "B.tk"), cnnew)
            arlist_tk_co_gia_von = Get_List_From_Sql("SELECT B.TK FROM INFORMATION_SCHEMA.COLUMNS A INNER JOIN VIEW_DANH_MUC_TAI_KHOAN B ON A.TK=B.TK where B.TK like '6%' AND len(B.TK)=3 and table_name='VIEW_CT' AND " & Get_Where_For_User_Nhom_Tk(user_tk_truy_cap, "B.tk"), cnnew)
        End If
    End Sub

    ''' <summary>
    ''' The query is chosen by the origin code. Only the first record of the result feeds the
    ''' filter, sort and group templates.
    ''' </summary>
    Private Sub Load_Data_Grid()
        Me.Cursor = Cursors.WaitCursor
        Dim sSQL As String
        If _ma_form_goc = "sao_ke_chi_tiet_khach_hang" Then
            sSQL = _sao_ke_chi_tiet_khach_hang()
        End If
        If _ma_form_goc = "so_cai_chi_tiet_doanh_thu" Then
            sSQL = _so_cai_chi_tiet_doanh_thu()
        End If
        buffer = ft.get_RecordSet(sSQL, cnnew)
        If (Not buffer Is Nothing) AndAlso buffer.RecordCount > 0 Then


            ' Joins the field names with semicolons, for example "Ngay_ct;So_ct;Ma_kh;...", which
            ' is the layout gom_nhom_script reads.
            Dim LstTruong As String = buffer.Fields(0).Name
            For i As Integer = 1 To buffer.Fields.Count - 1
                LstTruong &= ";" & buffer.Fields(i).Name
            Next
            Dim arrSS() As String
            ' Index 0 holds the filter template, index 1 the sort template and index 2 the
            ' group-by template.
            arrSS = gom_nhom_script(LstTruong, us_column_data_type)

            If Not buffer Is Nothing AndAlso buffer.RecordCount > 0 Then

                buffer.MoveFirst()
                Dim SS As String = arrSS(0)
                Dim S6 As Object
                For i As Integer = 1 To buffer.Fields.Count
                    ' A token ";#@n#!;" stands for field n counted from 1, so ";#@2#!;" takes the
                    ' value at Fields(1). Dates are written as dd/MM/yyyy.
                    If SS.Contains(";#@" & i & "#!;") Then
                        S6 = buffer.Fields(i - 1).Value
                        If IsDate(S6) Then
                            SS = SS.Replace(";#@" & i & "#!;", Format(CDate(S6), "dd/MM/yyyy"))
                        Else
                            SS = SS.Replace(";#@" & i & "#!;", S6)
                        End If
                    End If
                Next

                Dim where As String = ""
                where &= " and 1=1"
                ' The form's own filter replaces the default only after FormLoad has finished and
                ' only when the login row's page_id is not 17. Earlier calls keep " and 1=1". The
                ' filter script (index 0) follows it.
                If get_data_dang_nhap.table.Rows(0).Item("page_id") <> 17 AndAlso _formload Then
                    where = get_dieu_kien_loc_dữ_liệu_form(Me)
                End If
                ' The filter is the base condition followed by the filled template. With the
                ' default, this gives " and 1=1" plus the template text.
                our_grid.RowFilter = where & SS

                buffer.MoveFirst()
                ' The record is rewound again, although nothing above moved it, so the sort
                ' template also reads from the first row.
                SS = arrSS(1)
                ' Clearing the sort string first means an empty template leaves the grid unsorted
                ' rather than keeping the last sort.
                our_grid.SortString = ""
                For i As Integer = 1 To buffer.Fields.Count
                    If SS.Contains(";#@" & i & "#!;") Then
                        S6 = buffer.Fields(i - 1).Value
                        If IsDate(S6) Then
                            SS = SS.Replace(";#@" & i & "#!;", Format(CDate(S6), "dd/MM/yyyy"))
                        Else
                            SS = SS.Replace(";#@" & i & "#!;", S6)
                        End If
                    End If
                Next
                our_grid.SortString = SS

                buffer.MoveFirst()
                SS = arrSS(2)
                ' The group-by string is reset in the same way, so a template without tokens still
                ' replaces the earlier grouping.
                our_grid.GroupByString = ""
                For i As Integer = 1 To buffer.Fields.Count
                    If SS.Contains(";#@" & i & "#!;") Then
                        S6 = buffer.Fields(i - 1).Value
                        If IsDate(S6) Then
                            SS = SS.Replace(";#@" & i & "#!;", Format(CDate(S6), "dd/MM/yyyy"))
                        Else
                            SS = SS.Replace(";#@" & i & "#!;", S6)
                        End If
                    End If
                Next
                our_grid.GroupByString = SS
            End If
        End If
        ' When the result is empty or missing, the grid keeps its previous filter, sort and
        ' grouping, and only the cursor is reset.
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Cmd_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click

        Call Load_Data_Grid()

        Load_Autofit_Column()
    End Sub

    ''' <summary>
    ''' Only the revenue ledger origin does anything here. For other origins, the cursor just
    ''' flashes.
    ''' </summary>
    Private Sub CmdList_All_Click(sender As Object, e As EventArgs) Handles ListAllButton.Click
        Me.Cursor = Cursors.WaitCursor
        Select Case _ma_form_goc
            Case "so_cai_chi_tiet_doanh_thu"

                Dim tbl As DataTable

                ' The last argument is "month-den_nam-tu_ngay". With the label reading month 3,
                ' the year at 2024 and tu_ngay at 1, it becomes "3-2024-1".
                Call ExcelGiaiPhapSelrozo(tbl, GetString(RegionCombo), ColorModeRadio.EditValue.ToString(), String.Format("{0}-{1}-{2}", GetThang(MonthLabel.Text), cls.den_nam, cls.tu_ngay))
        End Select
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reloads only when a sender is given. The cursor is reset either way.
    ''' </summary>
    Private Sub Cbo_Ma_ct_ValueChanged(sender As Object, e As EventArgs)
        If sender IsNot Nothing Then
            Call Load_Data_Grid()
        End If
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Showing Excel hands a workbook opened from this form back to the user. When no instance is
    ''' held, the assignment throws and the error is ignored.
    ''' </summary>
    Private Sub ReportPrintForm9_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Me.excelapp.Visible = True
        Catch ex As Exception

        End Try

        ' Clearing the flag makes any later Load_Data_Grid call fall back to the default filter.
        _formload = False
    End Sub

    ''' <summary>
    ''' Escape closes the form. Enter is deliberately left with no action.
    ''' </summary>
    Private Sub ReportPrintForm9_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' The period defaults to the current month from day 1 up to today. The month combo and the
    ''' date editors match these cls values.
    ''' </summary>
    Private Sub ReportPrintForm9_FormLoad(sender As Object, e As EventArgs) Handles MyBase.Load

        cls.tu_ngay = 1
        cls.den_ngay = Date.Now.Day
        cls.tu_thang = Month(DateTime.Now)
        cls.den_thang = Month(DateTime.Now)
        cls.tu_nam = Year(DateTime.Now)
        cls.den_nam = Year(DateTime.Now)
        ' Every query in this form runs on cnnew, which is only assigned here.
        cnnew = cnn

        ' Sets the first day of the current month.
        FromDateEditor.Value = New DateTime(DateTime.Now.Year, DateTime.Now.Month, 1)
        TxtDenNgay.Value = DateTime.Now
        ' The month items must exist before the month value is set on the next line.
        Load_Months()
        cboThang.Value = cls.tu_thang
        PrintDateEditor.Value = DateTime.Now

        Load_Ma_dvcs()

        Call Load_Combo(MarketingCombo, "Ma_tt", "Ma_tt_Ten", "dmbp")
        Call Load_Combo(CustomerCombo, "Ma_kh", "ten_kh_viet_tat", "dmkh")
        Call Load_Combo(Cbo_nhom_hh, "Nhom_Kh_char01", "Nhom_Kh_char01", "dmkh")
        Call Load_Combo(DmcoCombo, "Madmco", "Ten_Dmco", "Dmco")
        Call Load_Combo(SalesRepCombo, "Ma_nv", "Ho_va_Ten", "dmnv")
        Call Load_Combo(VoucherTypeCombo, "ma_tk", "ten_tk", "dmtk")
        Call Load_Combo(ContractNoCombo, "So_hop_dong", "So_hop_dong", "Vc_hop_dong")
        Call Load_Combo(DebitAccountEditor, "Tk", "Ten_tk", "dmtk")
        Call Load_Combo(RevenueAccountEditor, "Tk", "Ten_tk", "dmtk")

        _focus(Me)

        ' Set last, so the filters applied while Load runs still use the default condition.
        _formload = True
    End Sub

    ''' <summary>
    ''' Reloads the grid with the current period each time it runs.
    ''' </summary>
    Private Sub Txt_tu_ngay_ValueChanged(sender As Object, e As EventArgs)
        Call Load_Data_Grid()
    End Sub

#Region "Bộ lọc"
    ''' <summary>
    ''' The last recordset read by Load_Data_Grid, kept between the filter, sort and group passes.
    ''' </summary>
    Dim buffer As ADODB.Recordset
    ''' <summary>The source grid's column types, as gom_nhom_script reads them; none are known here.</summary>
    Dim us_column_data_type As String = ""

    ''' <summary>
    ''' Focus that lands on the progress bar is moved straight on to the next control.
    ''' </summary>
    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>
    ''' Enter moves to the next control, as in the other combo handlers below.
    ''' </summary>
    Private Sub RegionCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub SalesRepCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub VoucherTypeCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub ContractNoCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub CustomerCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub Cbo_nhom_hh_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub DmcoCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub MarketingCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    ''' <summary>The chosen month of the year shown: the period runs from its first to its last day.</summary>
    Private Sub cboThang_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Empty or non-numeric values are ignored, so the period stays as it was.
        If cboThang.Value Is Nothing OrElse Not IsNumeric(cboThang.Value) Then Return
        cls.tu_thang = CInt(cboThang.Value)
        cls.den_thang = cls.tu_thang
        FromDateEditor.Value = New Date(cls.tu_nam, cls.tu_thang, 1)
        ' The first of the next month minus one day gives the month's last day. For month 4, this
        ' is day 30, which den_ngay then takes.
        TxtDenNgay.Value = New Date(cls.tu_nam, cls.tu_thang, 1).AddMonths(1).AddDays(-1)
        cls.tu_ngay = 1
        cls.den_ngay = TxtDenNgay.Value.Day
    End Sub

    Private Sub Load_Months()
        cboThang.Items.Clear()
        ' Each item has the month number 1 to 12 as both its value and its shown text.
        cboThang.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New Infragistics.Win.ValueListItem(m, CStr(m))).ToArray())
    End Sub

    ''' <summary>The units (BP_DATABASE) into the region combo.</summary>
    Private Sub Load_Ma_dvcs(Optional ByVal combo As Infragistics.Win.UltraWinGrid.UltraCombo = Nothing)
        ' Without an argument, RegionCombo is filled. Both callers therefore fill the same combo
        ' from BP_DATABASE.
        Load_Combo(If(combo, RegionCombo), "TenTatDvsd", "TenTatDvsd", "BP_DATABASE")
    End Sub

    ''' <summary>
    ''' An empty combo gives "" rather than Nothing, which lets callers test for no choice with a
    ''' plain comparison.
    ''' </summary>
    Private Function GetString(ByVal combo As Infragistics.Win.UltraWinGrid.UltraCombo) As String
        Return If(combo.Value Is Nothing, "", combo.Value.ToString())
    End Function

    ''' <summary>The month a text names (its number), else the period's month.</summary>
    Private Function GetThang(ByVal text As String) As Integer
        Dim digits As String = New String(text.Where(Function(c) Char.IsDigit(c)).ToArray())
        Return If(digits = "", cls.tu_thang, CInt(digits))
    End Function

    Private Sub Load_Autofit_Column()
        ' Only a DevExpress GridView is autofitted. Other grid types are left as they are.
        If TypeOf our_grid Is DevExpress.XtraGrid.Views.Grid.GridView Then our_grid.BestFitColumns()
    End Sub

    ''' <summary>The customer's entries in the period, on the debit account when one is chosen.</summary>
    Private Function _sao_ke_chi_tiet_khach_hang() As String
        ' The customer filter matches the code exactly. The debit account matches by prefix, so
        ' "131" also takes 1311 and 1312. Empty choices add no condition.
        Return "SELECT Ngay_ct, So_ct, Ma_kh, TK_No, TK_Co, So_tien, Dien_giai FROM VIEW_CT WHERE " & Period() &
            If(GetString(CustomerCombo) = "", "", " AND Ma_kh = " & gbDBQuote(GetString(CustomerCombo))) &
            If(DebitAccountEditor.Text = "", "", " AND TK_No LIKE " & gbDBQuote(DebitAccountEditor.Text & "%")) & " ORDER BY Ngay_ct, So_ct"
    End Function

    ''' <summary>The revenue entries of the period, on the revenue account when one is chosen.</summary>
    Private Function _so_cai_chi_tiet_doanh_thu() As String
        ' Rows without a revenue account are left out. The chosen revenue account matches as a
        ' prefix, as in the customer statement.
        Return "SELECT Ngay_ct, So_ct, Ma_kh, TK_DT, So_tien, Dien_giai FROM VIEW_CT WHERE TK_DT IS NOT NULL AND " & Period() &
            If(RevenueAccountEditor.Text = "", "", " AND TK_DT LIKE " & gbDBQuote(RevenueAccountEditor.Text & "%")) & " ORDER BY Ngay_ct, So_ct"
    End Function

    ''' <summary>
    ''' The range is half-open: on or after the start date and before the day after the end date.
    ''' Entries at any time on the end day are kept without comparing times.
    ''' </summary>
    Private Function Period() As String
        Return "Ngay_ct >= " & gbDBQuote(Format(FromDateEditor.Value, "yyyy-MM-dd")) & " AND Ngay_ct < " & gbDBQuote(Format(TxtDenNgay.Value.AddDays(1), "yyyy-MM-dd"))
    End Function
#End Region

End Class
