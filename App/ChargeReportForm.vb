' Collects a month, a date range, a branch and a typed list of cost accounts, then runs queries on
' them and passes the results to THUC_HIEN_IN_1_THANG with an .xls template name. On load, the
' form fills the branch and account look-ups from the database and puts the accounting date in
' both date boxes. Three check boxes share one toggle routine that locks each look-up while its
' box is checked. Clicking OK copies the inputs into form fields and keeps only the table accounts
' that appear in the typed list. It then fills two grids from two queries, picks a heading and
' template by branch code, and hands everything on.
Imports Microsoft.Office.Interop
Public NotInheritable Class ChargeReportForm
    Dim cnTgia As System.Data.SqlClient.SqlConnection
    Dim cmdTemp As System.Data.SqlClient.SqlCommand
    ''' <summary>
    ''' These date and text fields are refilled from the form's inputs on every OK click, so nothing
    ''' carries over between clicks except what the branch switch leaves.
    ''' </summary>
    Dim NgayHachToan As Date
    Dim ngay_tcs As Date
    Dim den_ngay As Date
    Dim D_den_ngay As String
    Dim D_dstk_chiphi As String
    Dim tu_ngay As String
    Dim nam As String
    Dim thang As String
    Dim nguyen_ngay_in_so As String
    Dim Madmcp_Jn As String
    Dim View_Matk As String
    Dim Matkco_Jn As String


    Dim App As Excel.Application
    Dim BOOK As Excel.Workbook
    Dim EnCodeString As String
    Dim cFile As String
    Dim cExcel As String
    Dim cTinhThanh As String
    Dim card As String

    Public Sub New()
        InitializeComponent()
        AddHandler CboThang.SelectedIndexChanged, AddressOf CboThang_SelectedIndexChanged
        AddHandler Prg.Enter, AddressOf Prg_Enter
        AddHandler CheckEdit_Madmco.CheckedChanged, AddressOf CheckEdit_Madmco_CheckedChanged
        AddHandler CheckEdit_Maytcp.CheckedChanged, AddressOf CheckEdit_Maytcp_CheckedChanged
        AddHandler CheckEdit_Matk.CheckedChanged, AddressOf CheckEdit_Matk_CheckedChanged
    End Sub

    Private Sub ChargeReportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub ChargeReportForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, _
            Txt_Matk.KeyDown, _txt_tu_ngay.KeyDown, _
            _txt_den_ngay.KeyDown, _txt_ngay_in_so.KeyDown

        ' Only Enter (key code 13) reaches p.ConvertKey; every other key returns at once.
        If e.KeyCode <> 13 Then Return
        p.ConvertKey(sender, e)
    End Sub

    Private Sub ChargeReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim cn As New ketnoi : cn.moketnoi()

        ' The month combo is set before the date boxes. If this fires the month handler, the first
        ' and last days it writes are then overwritten with the accounting date.
        CboThang.SelectedItem = Month(f.cmNgayHachToan)
        Me._txt_tu_ngay.Text = f.cmNgayHachToan
        Me.KeyPreview = True
        Me._txt_den_ngay.Text = f.cmNgayHachToan


        Call cn.fill_to_Combo("Select ma_nh_thuong_mai, ten_nh_thuong_mai from tb_nh_thuong_mai where hang_muc = 'MAY_NH' order by ma_nh_thuong_mai", "ma_nh_thuong_mai", "ma_nh_thuong_mai", Me.Txt_Maytcp)
        Me._txt_Maytcp_View.ExpandAllGroups()
        Call cn.fill_to_Combo("Select ma_nh_thuong_mai, ten_nh_thuong_mai from tb_nh_thuong_mai where hang_muc = 'CO_QUAN' order by ma_nh_thuong_mai", "ma_nh_thuong_mai", "ma_nh_thuong_mai", Me._txt_Madmco)
        Me._txt_Madmco_view.ExpandAllGroups()

        Call cn.fill_to_Combo_chontatca("Select * from tb_tai_khoan ", "ma_tk", "ma_tk", Txt_Matk, "----Tất cả----")
        ' The CheckedChanged handlers are attached in the constructor, so setting these boxes here
        ' runs the toggle routine whenever a value changes, leaving all three look-ups locked at
        ' start.
        Me.CheckEdit_Madmco.Checked = True
        Me.CheckEdit_Maytcp.Checked = True
        Me.CheckEdit_Matk.Checked = True
        cn.dongketnoi()
        Me.Opt_chon_mau_in.SelectedIndex = 0
    End Sub

    Private Sub ChargeReportForm_test()
        Dim cn As New ketnoi : cn.moketnoi()

        ' Each look-up and its grid view are usable only while its check box is unchecked.
        _txt_Madmco.Enabled = Me.CheckEdit_Madmco.Checked = False
        _txt_Madmco_view.OptionsBehavior.Editable = Me.CheckEdit_Madmco.Checked = False
        Me.Txt_Maytcp.Enabled = Me.CheckEdit_Maytcp.Checked = False
        Me._txt_Maytcp_View.OptionsBehavior.Editable = Me.CheckEdit_Maytcp.Checked = False
        Me.Txt_Matk.Enabled = Me.CheckEdit_Matk.Checked = False
        TxtMatk_View.OptionsBehavior.Editable = Me.CheckEdit_Matk.Checked = False
        cn.dongketnoi()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        Dim cn As New ketnoi : cn.moketnoi()

        Dim tond_tk_chiphi
        Dim tldp
        Dim tldp_cacchiphi
        Dim prg_dem As Integer = 0

        Dim i As Integer
        Dim sotk_chiphi() As String
        Dim dstk_chiphi = ""
        Dim sodong
        Dim nguyen_tu_ngay As String
        Dim testtemp As String
        Dim vmessageshow As String
        Dim ten_phong_chuc_nang() As String
        Dim arr As Integer
        Dim diachi As String
        Dim ma_nh_thuong_mai As String
        Prg.Visible = True
        Prg.Position = prg_dem
        nam = f.cmvNIENDO
        thang = CboThang.SelectedItem
        nguyen_tu_ngay = _txt_tu_ngay.Text
        ' tu_ngay and D_den_ngay hold the daTaOra forms of the typed dates. nguyen_tu_ngay and
        ' nguyen_ngay_in_so keep the raw text.
        tu_ngay = daTaOra(_txt_tu_ngay.Text)
        den_ngay = _txt_den_ngay.Text
        nguyen_ngay_in_so = _txt_ngay_in_so.Text
        D_den_ngay = daTaOra(den_ngay)
        D_dstk_chiphi = _txt_dstk_chiphi.Text
        ngay_tcs = f.cmNgayHachToan
        NgayHachToan = daTaOra(f.cmNgayHachToan)

        ' The branch code comes from whichever row is focused in the branch view, even while its
        ' check box has that look-up locked. It drives the Select Case below.
        Madmcp_Jn = _txt_Madmco_view.GetFocusedRowCellValue("ma_nh_thuong_mai")
        Matkco_Jn = TxtMatk_View.GetFocusedRowCellValue("ma_tk")

        ' sodong is the index of the last account row, so the loop visits every row of the
        ' look-up's data source.
        sodong = Txt_Matk.Properties.GetDataSourceRowCount - 1
        For i = 0 To sodong

            testtemp = Txt_Matk.Properties.View.GetRowCellValue(i, "ma_tk")

            ' The typed list is split on ";" again for each account row. Each piece loses '-', ':'
            ' and ',' and is trimmed, so " 64-2:1, " becomes "6421" and matches account 6421.
            ten_phong_chuc_nang = Split(CStr(_txt_dstk_chiphi.Text), ";")

            For arr = 0 To ten_phong_chuc_nang.Length - 1
                ten_phong_chuc_nang(arr) = Replace(ten_phong_chuc_nang(arr), "-", "")
                ten_phong_chuc_nang(arr) = Replace(ten_phong_chuc_nang(arr), ":", "")
                ten_phong_chuc_nang(arr) = Replace(ten_phong_chuc_nang(arr), ",", "")

                ten_phong_chuc_nang(arr) = Trim(ten_phong_chuc_nang(arr))

                If ten_phong_chuc_nang(arr) = testtemp Then
                    Exit For
                End If
            Next

            ' A VB For loop leaves arr equal to Length when it runs to the end, so arr < Length
            ' means Exit For fired on a match.
            If arr < ten_phong_chuc_nang.Length Then
                ' Accounts are appended in data-source order, not typed order. With the text
                ' "642;641" and rows 641, 642, 711, the result is "641;642;".
                dstk_chiphi = dstk_chiphi + testtemp + ";"
            End If
            Application.DoEvents()

            ' The bar runs 0 to 1000 across the rows. With 11 rows, sodong is 10, and the sixth
            ' row (prg_dem 5) sets 500.
            Prg.Position = (prg_dem / sodong) * 1000
            prg_dem = prg_dem + 1

        Next

        ' The trailing ";" leaves an empty last element, so "641;642;" splits into "641", "642"
        ' and "".
        sotk_chiphi = Split(CStr(dstk_chiphi), ";")
        dstk_chiphi = dstk_chiphi.Length - 1
        nguyen_tu_ngay = _txt_tu_ngay.Text
        tu_ngay = daTaOra(_txt_tu_ngay.Text)
        ' Both queries use the same account array and start date. The first gives only the start
        ' date, and the second also gives the end date. The first result feeds GridControl1 and
        ' the second feeds GridControl2.
        tond_tk_chiphi = call_don_tu_nhieu_mo_ta(dstk_chiphi, sotk_chiphi, "gop_tk_no_/_tk_co_/_dunocuoi", tu_ngay)
        tldp_cacchiphi = call_don_tu_nhieu_mo_ta(dstk_chiphi, sotk_chiphi, "GOP_TK_NO_/_TK_CO_/_Phanbochiphitrongthangnay", tu_ngay, D_den_ngay)

        Prg.Position += (prg_dem / sodong) * 1000
        prg_dem = prg_dem + 1
        Application.DoEvents()
        tldp = tond_tk_chiphi

        ' The first query's result passes through thaytheochuoi with ";" and "Tltarget_co;" before
        ' it fills GridControl1.
        Dim tong_tlkehoach = thaytheochuoi(tldp, ";", "Tltarget_co;")


        Prg.Position += (prg_dem / sodong) * 1000
        prg_dem = prg_dem + 1
        Application.DoEvents()


        Dim thueba_view As DevExpress.XtraGrid.Views.Grid.GridView
        Dim khachhang_view As DevExpress.XtraGrid.Views.Grid.GridView
        Dim tien_bang_chu As String
        Dim tong_so_dong_group As Integer


        Call fill_to_Grid_vw(tong_tlkehoach, thueba_view, "GridControl1")

        Call fill_to_Grid_vw(tldp_cacchiphi, thueba_view, "GridControl2")
        thueba_view.ExpandAllGroups()

        ' The branch code picks the heading, address and template file. "818" and "861" share
        ' 8612.xls, and "820" uses 861.xls and leaves card unchanged. Any other code (or none) prints
        ' with no heading to the default workbook, as on a first click, not an earlier branch's.
        Select Case Madmcp_Jn
            Case "818"
                EnCodeString = Convert_font_Unicode("Cty CPTM WeldaLix")
                diachi = Convert_font_Unicode("Khu Mẫu : Đc: số 1 đường Hoa Mai, phường Mẫu, tỉnh Mẫu")
                cExcel = "8612.xls"
                cTinhThanh = Convert_font_Unicode("Khu Mẫu, ngày """ + _txt_ngay_in_so.Text + """ Tháng " + thang + " Năm " + nam)
                card = Convert_font_Unicode("")
            Case "861"
                EnCodeString = Convert_font_Unicode("Cty CPTM WeldaLix")
                diachi = Convert_font_Unicode("Khu Mẫu : Đc: số 1 đường Hoa Mai, phường Mẫu, tỉnh Mẫu")
                cExcel = "8612.xls"
                cTinhThanh = Convert_font_Unicode("Khu Mẫu, ngày """ + _txt_ngay_in_so.Text + """ Tháng " + thang + " Năm " + nam)
                card = Convert_font_Unicode("")

            Case "820"
                EnCodeString = Convert_font_Unicode("Kho - cửa hàng số 2")
                diachi = Convert_font_Unicode("Khu Mẫu - Tỉnh Mẫu")
                cExcel = "861.xls"
                cTinhThanh = Convert_font_Unicode("Khu Mẫu, ngày """ + _txt_ngay_in_so.Text + """ Tháng " + thang + " Năm " + nam)
            Case Else
                EnCodeString = Nothing : cExcel = Nothing : cTinhThanh = Nothing
        End Select

        ' The connection opened at the start of the click is closed before the results are handed
        ' on.
        cn.dongketnoi()
        ma_nh_thuong_mai = Madmcp_Jn
        ' The raw typed cost-account text (D_dstk_chiphi) is passed here, not the filtered account
        ' list built above.
        Call THUC_HIEN_IN_1_THANG(D_den_ngay, D_dstk_chiphi, tu_ngay, nam, thang, _
                                  Prg, nguyen_ngay_in_so, WB_HT, _
                                  EnCodeString, cExcel, cTinhThanh, ma_nh_thuong_mai, diachi)

    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmd_Thoat.Click
        Me.Dispose()
    End Sub

    ''' <summary>The month's first and last day, in the fiscal year.</summary>
    Private Sub CboThang_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If CboThang.SelectedItem Is Nothing Then Return
        ' For month 12, the first day is 1 December. AddMonths(1) gives 1 January of the next
        ' year, and subtracting one day gives 31 December.
        Dim first As New Date(CInt(f.cmvNIENDO), CInt(CboThang.SelectedItem), 1)
        Me._txt_tu_ngay.Text = first
        Me._txt_den_ngay.Text = first.AddMonths(1).AddDays(-1)
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Sending Tab moves focus straight past the progress bar, so it never keeps the cursor.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub CheckEdit_Madmco_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ChargeReportForm_test()
    End Sub

    Private Sub CheckEdit_Maytcp_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ChargeReportForm_test()
    End Sub

    Private Sub CheckEdit_Matk_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ChargeReportForm_test()
    End Sub
End Class
