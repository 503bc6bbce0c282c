' Records per-product material norms in ktmuahangck for a period taken from the product grid.
' Loading binds the product list to NormGrid and fills the product and material lookups.
' loadngaythang_muahang then rebinds the same grid to the material-norm summary for the focused
' product's SoPhat and shows its month and year. The period must first be read by Ky while the
' grid still shows products; after that Ky answers from the cached Ky_SoPhat, and saves and
' reloads rely on it. Saving deletes and then inserts one row per period, product and material,
' and clear_du_lieu reloads the summary.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins

Public Class ProductNormForm3
#Region "Khai bao bien du lieu"
    Private CONNECT As SqlConnection
    Private ADAP As SqlDataAdapter
    ''' <summary>
    ''' TABLE_thanhpham holds whichever table the last loader filled: the products, the material
    ''' list or the norm summary.
    ''' </summary>
    Private TABLE_thanhpham, TABLE_nguyenlieu As DataTable
    Private KH As Integer
    Private XOA As Integer
    Dim id_thanhpham As String
    Dim id_nguyenlieu As String
    Dim chiphi As String
    Dim ma_dm As String
    Dim Chuoi_NL As String
    Dim Chuoi_TP As String
    Dim so_luong_NL As Double
    Dim Ky_SoPhat As String
#End Region
#Region "Cac su kien he thong"
    Private Sub ProductNormForm3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

    End Sub

    ''' <summary>
    ''' Escape closes the form; F4 goes through SaveButton_Click, so its input checks still apply.
    ''' </summary>
    Private Sub ProductNormForm3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ExitButton_Click(sender, e)
            Case Keys.F4
                SaveButton_Click(sender, e)
        End Select
    End Sub
#End Region
#Region "load_form"
    Private Sub ProductNormForm3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.NormGrid.Text = G.NameDtbHienHanh & "\HDDT_Setting"
        Call Load_thanhpham()
        ' This lookup is what Save reads as ma_tp.
        AccFill(ProductCodeLookUp, "SELECT DISTINCT mahang, tenhang FROM v_dsthanhpham1 ORDER BY mahang")
        Call Load_nguyenlieu()
        Call LOAD_TABLE_nguyenlieu()
        Call loadngaythang_muahang()

    End Sub

    Private Sub loadngaythang_muahang()
        Dim THANG, Van_Bang_DM As String
        Dim thang1, nam As Double
        ' LOAD_TABLE_ktdinhmucnguyenlieu runs before Ky here, so on first load it has already read
        ' and cached SoPhat from the product grid.
        Call LOAD_TABLE_nguyenlieu()
        Call LOAD_TABLE_ktdinhmucnguyenlieu()
        THANG = Ky()
        ' Months and years are grouped and sorted oldest first, so the read loop ends on the
        ' latest one.
        Van_Bang_DM = " select month(ngayNK),year(ngayNK) from v_dsthanhpham1 where Sophat=@sophat GROUP By Month(ngayNK),year(ngayNK)Order By Year(ngayNK),Month(ngayNK) "
        Dim cmd As New SqlCommand(Van_Bang_DM, CONNECT)
        cmd.Parameters.AddWithValue("@sophat", THANG)
        Dim myreader As SqlDataReader
        myreader = cmd.ExecuteReader
        ' Only the last row's values survive; with no rows both stay 0 and the label shows month 0
        ' of year 0.
        Do While myreader.Read()
            thang1 = myreader.GetInt32(0)
            nam = myreader.GetInt32(1)
        Loop
        myreader.Close()
        cmd.Dispose()
        Me.StageLabel.Text = "Tháng " & thang1 & " năm " & nam
        ' Characters 5–6 and 3–4 of the period are shown, so "200712" gives month 12 and Kỳ 07.
        Me.MonthComboBox.Text = " Tháng  " & Mid(THANG, 5, 2) & " Kỳ  " & Mid(THANG, 3, 2)
    End Sub

    Private Sub Load_thanhpham()
        Dim van_tp_ngay_nhap As String
        Dim msgloi As Long
        ' sophat is compared as text, so values sorting at or before '200706' are left out; newest
        ' come first.
        van_tp_ngay_nhap = "Select distinct(sophat),mahang,tenhang from v_dsthanhpham1
where  sophat>'200706' order by sophat desc "
        msgloi = taoketnoi(CONNECT, )
        ADAP = New SqlDataAdapter(van_tp_ngay_nhap, CONNECT)
        TABLE_thanhpham = New DataTable()
        ADAP.Fill(TABLE_thanhpham)
        Me.NormGrid.DataSource = TABLE_thanhpham
        ' The grid opens filtered to six fixed SoPhat prefixes; like with % matches any SoPhat
        ' starting with one of them.
        Me.NormGridView.Columns(0).FilterInfo = New  _
           DevExpress.XtraGrid.Columns.ColumnFilterInfo _
           ("[SoPhat] like '200712%' or[SoPhat] like '200711%' or [SoPhat] like '200706%'  or [SoPhat] like '200710%' or [SoPhat] like '200709%' or [SoPhat] like '200707%'", "Văn viết lấy tháng này.")
    End Sub
    ''' <summary>
    ''' This replaces TABLE_thanhpham; the grid keeps the product list bound by Load_thanhpham.
    ''' </summary>
    Private Sub Load_nguyenlieu()
        Dim van__ngay_nhap As String
        Dim msgloi As Long
        van__ngay_nhap = "Select ma1,mahang from timnguyenlieu order by mahang desc "
        msgloi = taoketnoi(CONNECT, )
        ADAP = New SqlDataAdapter(van__ngay_nhap, CONNECT)
        TABLE_thanhpham = New DataTable()
        ADAP.Fill(TABLE_thanhpham)
    End Sub

    ''' <summary>The focused product's SoPhat, kept for when the grid shows the norms instead.</summary>
    Private Function Ky() As String
        ' When this gives Nothing, the cached value is returned unchanged; before any SoPhat has
        ' been found the function returns Nothing.
        Dim v = Me.NormGridView.GetFocusedRowCellValue("SoPhat")
        If v IsNot Nothing Then Ky_SoPhat = v.ToString
        Return Ky_SoPhat
    End Function

    Private Sub LOAD_TABLE_nguyenlieu()
        Dim Vn_KT_nguyenlieu As String
        Dim msgloi As Long
        Vn_KT_nguyenlieu = "Select * from timnguyenlieu order by mahang desc"
        msgloi = taoketnoi(CONNECT, )
        ADAP = New SqlDataAdapter(Vn_KT_nguyenlieu, CONNECT)
        TABLE_nguyenlieu = New DataTable()
        ADAP.Fill(TABLE_nguyenlieu)
        Me.MaterialCodeLookUp.Properties.DataSource = TABLE_nguyenlieu
        ' Save reads this lookup's value as id_nguyenlieu, so the stored material is the Ma_vt
        ' column while MaHang is what the user sees.
        Me.MaterialCodeLookUp.Properties.ValueMember = "Ma_vt"
        Me.MaterialCodeLookUp.Properties.DisplayMember = "MaHang"
    End Sub

    Private Sub LOAD_TABLE_ktdinhmucnguyenlieu()
        Dim Van_Bang_DM As String
        Dim msgloi As Long
        Dim thang As String
        Dim i As Integer
        ' On the first call the grid still shows products, so this reads and caches their SoPhat;
        ' later calls get the cached value.
        thang = Ky()
        ' Rows from F_bang_bom_dinhmuc_nguyenlieu_an for the period are summed per material, unit,
        ' price and date range, and groups whose total value is zero or less are dropped.
        Van_Bang_DM = "SELECT id_nguyenlieu,mahang,ten_nguyenlieu,SUM(tonggiatri) as tonggiatri,SUM(tonggiavon) as tonggiavon
	,SUM(soluong) as soluong,Sum(soluongok) as soluongok
	,gianguyenlieu, dvt,donvisolieu,from_stringdate,to_stringdate
		FROM dbo.F_bang_bom_dinhmuc_nguyenlieu_an('x',@thang) 
		GROUP BY id_nguyenlieu,mahang,ten_nguyenlieu
		,Dvt,donvisolieu,gianguyenlieu,from_stringdate,to_stringdate
       HAVING SUM(tonggiatri)>0 ORDER  BY mahang  "

        msgloi = taoketnoi(CONNECT, )
        ADAP = New SqlDataAdapter(Van_Bang_DM, CONNECT)
        ADAP.SelectCommand.Parameters.AddWithValue("@thang", thang)
        TABLE_thanhpham = New DataTable()
        ADAP.Fill(TABLE_thanhpham)
        Dim tontheocbo_thang_sau As String
        ' Gives closing stock per material for the period, keeping materials with a nonzero
        ' quantity or value; gianguyenlieu here is the constant 0.
        tontheocbo_thang_sau = "Select id_nguyenlieu, mahang, Ten_nguyenlieu,   sum(slcuoi) slton,SUM(tgcuoi)as tgton,	Dvt,0  giamuahang,0 gianguyenlieu " & _
        "from dbo.F_boc_ton_thtg_len_xuong (@thang,'0','zz','0','zz','zz','zz')  " & _
        "Group by id_nguyenlieu, mahang, Ten_nguyenlieu,  Dvt having sum(tgcuoi)<> 0 or sum(slcuoi)<>0 " & _
        " ORDER BY mahang   "

        Dim ADAP2 As New SqlDataAdapter(tontheocbo_thang_sau, CONNECT)
        ADAP2.SelectCommand.Parameters.AddWithValue("@thang", thang)
        Dim table_ton As DataTable = New DataTable()
        ADAP2.Fill(table_ton)

        ' Values are copied by row position into the view as it is bound before the rebind below.
        For i = 0 To table_ton.Rows.Count - 1
            Me.NormGridView.SetRowCellValue(i, "gianguyenlieu", table_ton.Rows(i).Item("gianguyenlieu"))
        Next
        ' Clearing the filter and columns drops the product layout and the SoPhat prefix filter,
        ' so the norm table's own columns show once it is bound.
        Me.NormGridView.ActiveFilter.Clear()
        Me.NormGridView.Columns.Clear()

        Me.NormGrid.DataSource = TABLE_thanhpham
    End Sub
#End Region
#Region "CHON THANG XONG CHON MA THANH PHAM"
    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthComboBox.SelectedIndexChanged
        Call Load_tp()
    End Sub
    Private Sub Load_tp()
        Dim thang As String

        ' Index 0 gives month 1.
        thang = Me.MonthComboBox.SelectedIndex + 1
    End Sub
#End Region
#Region "khai bao qua 4 nut: tiep tuc rut ton, luu , tinh lai gia, thoat"
    Private Sub Cmd_next_nl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmd_next_nl.Click
        ' Clears the entry fields and reloads the norm summary for the cached period, ready for
        ' the next material.
        Call clear_du_lieu()
    End Sub

    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' IsNumeric here keeps CDbl in Save_ktmuahangck from failing on the entered norm.
        If Not IsNumeric(Me.ProductNormTextBox.Text) Then MsgBox("Định mức không hợp lệ.", MsgBoxStyle.Exclamation) : Return
        ' Ky returns Nothing before any period has been read, and Nothing equals "" in VB, so that
        ' case is refused too.
        If Ky() = "" Then MsgBox("Chưa có kỳ để lưu định mức.", MsgBoxStyle.Exclamation) : Return
        Call Save_ktmuahangck()
        Call clear_du_lieu()
        ' Exit stays enabled only when G.bophan starts with "HCH".
        If Mid(G.bophan, 1, 3) <> "HCH" Then
            Me.ExitButton.Enabled = False
        Else
            Me.ExitButton.Enabled = True
        End If
        If Mid(G.bophan, 1, 3) <> "HCH" Then
            Me.ExitButton.Enabled = False
        Else
            Me.ExitButton.Enabled = True
        End If
        Call UP_TABLE()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

#End Region
#Region "Mã thành phẩm chọn lại ngày tháng; sự kiện này dùng cho vô trường nguyên liệu: tìm ra ngày nhập"

    Private Sub MaterialNameTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaterialNameTextBox.Enter

    End Sub
#End Region
#Region "đưa số liệu vào bảng, xóa trắng số liệu nhập"
    Private Sub UP_TABLE()
    End Sub

    Private Sub clear_du_lieu()
        ' The material and norm queries rerun for the cached period before the fields are blanked.
        Call loadngaythang_muahang()
        Cbo_ten_thanhpham.Text = ""
        MaterialNameTextBox.Text = ""

        chiphi = " "
    End Sub
#End Region

#Region "Cac thu tuc luu du lieu"
#Region "lưu ktmua hang cuối kỳ"
    Private Sub Save_ktmuahangck()
        Dim ngay_tam, Van_ghi, thang, nam, ma_tp, giaidoan As String

        ' For a period of 200712, nam is 2007 and thang is 12. nam * "100" + thang converts both
        ' strings to numbers, giving 200700 + 12 = 200712, which is stored back as the text
        ' "200712".
        thang = Mid(Ky(), 5, 2)
        nam = Mid(Ky(), 1, 4)
        ma_tp = AccValue(ProductCodeLookUp)
        id_nguyenlieu = AccValue(MaterialCodeLookUp)

        giaidoan = nam * "100" + thang
        ngay_tam = giaidoan * "01"
        Dim msgloi As Long
        msgloi = taoketnoi(CONNECT)
        ' This parameterized delete removes any earlier norm for the same period, product and
        ' material, so a save replaces it rather than adding a duplicate.
        AccExec("DELETE FROM ktmuahangck WHERE giaidoan = @p0 AND ma_tp = @p1 AND ma_nl = @p2", giaidoan, ma_tp, id_nguyenlieu)

        ' Save has refused empty or non-numeric text. Under a comma-decimal culture, 1,5
        ' concatenates as "1,5" and is written as 1.5. Single quotes in id_nguyenlieu are doubled.
        Van_ghi = "insert into ktmuahangck (" & _
                       "giaidoan, ngay, ma_tp,ma_nl,dinhmuc_1_sp)" & _
                       " values(" & "'" & giaidoan & "'" & "," & _
                       "'" & ngay_tam & "'" & "," & _
                        "N'" & ma_tp & "'" & "," & _
                        "N'" & Replace(id_nguyenlieu, "'", "''") & "'" & "," & _
                        Replace(CDbl(Me.ProductNormTextBox.Text), ",", ".") & ")"
        msgloi = ghi_sql(Van_ghi, CONNECT)
        Dim capnhathangton As New mayxuat()

    End Sub
#End Region

#End Region


End Class
