''' <summary>
''' The invoice and sales books read the invoices that InvoiceEntryForm saves in Ct: goods lines of
''' code HD (amount, discount, VAT of the line), and a line per VAT amount (kieu_ct "Thuế GTGT") that they leave out.
''' </summary>
Friend Module SalesBooks
    Friend Const SbTaxKind As String = "Thuế GTGT"
    Friend ReadOnly SbLineColumns As String() = {"ngay_ct|Ngày|65", "so_ct|Số CT|85", "so_hoadon|Số HĐ|60", "ma_kh|Mã KH|55", "ten_kh|Khách hàng|130", "ma_vt|Mã hàng|55", "so_luong|SL|45", "so_tien|Tiền hàng|80", "chiet_khau|Chiết khấu|70", "tien_thue|Thuế GTGT|70", "thanh_toan|Thanh toán|85"}
    Friend ReadOnly SbTotalColumns As String() = {"Ma|Mã|80", "Ten|Tên|170", "so_luong|SL|50", "so_tien|Tiền hàng|90", "chiet_khau|Chiết khấu|80", "tien_thue|Thuế GTGT|80", "thanh_toan|Thanh toán|95"}
    Private Const Lines As String = " FROM Ct c LEFT JOIN dmkh k ON k.Ma_kh = c.ma_kh LEFT JOIN dmvt v ON v.Ma_vt = c.ma_vt LEFT JOIN dmtk t ON t.Tk = {0} WHERE ISNULL(c.kieu_ct, '') <> @p0 AND c.ngay_ct >= @p1 AND c.ngay_ct <= @p2"

    ''' <summary>The parameters of the sales lines from d1 to d2 (@p0..@p2), to which the conditions add theirs.</summary>
    Friend Function SbArgs(ByVal d1 As Date, ByVal d2 As Date) As List(Of Object)
        Return New List(Of Object) From {SbTaxKind, d1, d2}
    End Function

    ''' <summary>" AND column = value" (or LIKE value% when prefix) when a value is given, else nothing.</summary>
    Friend Function SbEq(ByVal column As String, ByVal value As Object, ByVal args As List(Of Object), Optional ByVal prefix As Boolean = False) As String
        Dim v = If(value, "").ToString().Trim()
        If v = "" Then Return ""
        Return " AND " & column & If(prefix, " LIKE ", " = ") & AccArg(args, If(prefix, v & "%", v))
    End Function

    ''' <summary>The goods lines of the invoices (code maCt, HD when empty) under the conditions, with the customer's, the item's and the account's (t) names, and a total row.</summary>
    Friend Function SbLines(ByVal maCt As String, ByVal where As String, ByVal args As List(Of Object)) As DataTable
        Dim t = AccQuery("SELECT c.ngay_ct, c.so_ct, c.so_hoadon, c.serial_hd, c.ma_kh, k.ten_kh, c.so_hop_dong, c.ma_vt, v.Ten_vt, c.ma_kho, c.dien_giai, c.tk_no, c.tk_co, c.so_luong, c.so_tien, c.chiet_khau, c.tien_thue," &
            " c.so_tien - c.chiet_khau + c.tien_thue AS thanh_toan, v.Ma_nhom, c.ma_dtgt" & String.Format(Lines, "c.tk_co") & SbEq("c.ma_ct", If(maCt = "", "HD", maCt), args) & where & " ORDER BY c.ngay_ct, c.so_ct, c.Id", args)
        Return SbTotalRow(t, "ten_kh")
    End Function

    ''' <summary>The line columns, the customer's only when its box is checked, and after the item the contract, item group and project columns whose box (or Nothing) is checked.</summary>
    Friend Function SbColumns(ByVal customer As CheckBox, ParamArray more As CheckBox()) As String()
        Dim cols = SbLineColumns.Where(Function(c) customer.Checked OrElse Not c.Contains("_kh|")).ToList()
        cols.InsertRange(cols.FindIndex(Function(c) c.StartsWith("so_luong")), {"so_hop_dong|Hợp đồng|70", "Ma_nhom|Nhóm hàng|70", "ma_dtgt|Công trình|70"}.Where(Function(c, i) more(i) IsNot Nothing AndAlso more(i).Checked))
        Return cols.ToArray()
    End Function

    ''' <summary>The rows ordered by the column typed (its name or caption among cols), the total row kept last; as they were when it is none of them.</summary>
    Friend Function SbSort(ByVal t As DataTable, ByVal typed As String, ByVal cols As String()) As DataTable
        Dim c = cols.Select(Function(x) x.Split("|"c)).FirstOrDefault(Function(x) typed.Trim() <> "" AndAlso (x(0).Equals(typed.Trim(), StringComparison.OrdinalIgnoreCase) OrElse x(1).Equals(typed.Trim(), StringComparison.OrdinalIgnoreCase)))
        If c Is Nothing Then Return t
        Dim total = t.Rows(t.Rows.Count - 1).ItemArray
        t.Rows.RemoveAt(t.Rows.Count - 1)
        t.DefaultView.Sort = c(0)
        t = t.DefaultView.ToTable()
        t.Rows.Add(total)
        Return t
    End Function

    ''' <summary>The goods lines summed by key (name beside it) under the conditions, and a total row.</summary>
    Friend Function SbTotals(ByVal maCt As String, ByVal key As String, ByVal name As String, ByVal where As String, ByVal args As List(Of Object)) As DataTable
        Dim t = AccQuery("SELECT " & key & " AS Ma, MAX(" & name & ") AS Ten, SUM(c.so_luong) AS so_luong, SUM(c.so_tien) AS so_tien, SUM(c.chiet_khau) AS chiet_khau, SUM(c.tien_thue) AS tien_thue," &
            " SUM(c.so_tien - c.chiet_khau + c.tien_thue) AS thanh_toan" & String.Format(Lines, If(key.StartsWith("c.tk_"), key, "c.tk_co")) & SbEq("c.ma_ct", If(maCt = "", "HD", maCt), args) & where & " GROUP BY " & key & " ORDER BY " & key, args)
        Return SbTotalRow(t, "Ten")
    End Function

    Private Function SbTotalRow(ByVal t As DataTable, ByVal caption As String) As DataTable
        For Each c As DataColumn In t.Columns
            c.ReadOnly = False : c.AllowDBNull = True
        Next
        Dim total = t.NewRow()
        total(caption) = "Cộng"
        For Each c In {"so_luong", "so_tien", "chiet_khau", "tien_thue", "thanh_toan"}
            total(c) = t.Rows.Cast(Of DataRow)().Sum(Function(r) If(IsDBNull(r(c)), 0D, CDec(r(c))))
        Next
        t.Rows.Add(total)
        Return t
    End Function

    ''' <summary>Sales lines: those crediting a revenue account (51x); the other invoice lines are purchases.</summary>
    Friend Const SbSales As String = " AND c.tk_co LIKE '51%'"
    Friend ReadOnly SbInvoiceColumns As String() = {"ngay_ct|Ngày|65", "so_ct|Số CT|85", "so_hoadon|Số HĐ|60", "serial_hd|Ký hiệu|60", "ma_kh|Mã KH|55", "ten_kh|Khách hàng|150", "so_tien|Tiền hàng|85", "chiet_khau|Chiết khấu|75", "tien_thue|Thuế GTGT|75", "thanh_toan|Thanh toán|90"}

    ''' <summary>The invoices (code HD) whose lines meet the conditions, one row each with their sums, and a total row.</summary>
    Friend Function SbInvoices(ByVal where As String, ByVal args As List(Of Object)) As DataTable
        Dim t = AccQuery("SELECT MIN(c.ngay_ct) AS ngay_ct, c.so_ct, MAX(c.so_hoadon) AS so_hoadon, MAX(c.serial_hd) AS serial_hd, MAX(c.ma_kh) AS ma_kh, MAX(k.ten_kh) AS ten_kh, MAX(c.ma_kho) AS ma_kho, SUM(c.so_luong) AS so_luong," &
            " SUM(c.so_tien) AS so_tien, SUM(c.chiet_khau) AS chiet_khau, SUM(c.tien_thue) AS tien_thue, SUM(c.so_tien - c.chiet_khau + c.tien_thue) AS thanh_toan" & String.Format(Lines, "c.tk_co") &
            " AND c.ma_ct = 'HD'" & where & " GROUP BY c.so_ct ORDER BY MIN(c.ngay_ct), c.so_ct", args)
        Return SbTotalRow(t, "ten_kh")
    End Function

    ''' <summary>The period of two date editors; refused (after the message) when it ends before it starts.</summary>
    Friend Function SbPeriod(ByVal fromBox As DateTimePicker, ByVal toBox As DateTimePicker, ByRef d1 As Date, ByRef d2 As Date) As Boolean
        d1 = fromBox.Value.Date : d2 = toBox.Value.Date
        If d1 <= d2 Then Return True
        VBMsg.Msg.Msg("Từ ngày phải trước đến ngày", "FF")
        Return False
    End Function

    ''' <summary>Months in the combo, the working month chosen, today as print date.</summary>
    Friend Sub SbInitPeriod(ByVal month As ComboBox, ByVal fromBox As DateTimePicker, ByVal toBox As DateTimePicker, ByVal printBox As DateTimePicker)
        If month.Items.Count = 0 Then month.Items.AddRange(Enumerable.Range(1, 12).Select(Function(i) CObj(i.ToString("00"))).ToArray())
        month.SelectedIndex = G.Von_bang_ngay.Month - 1
        RevSetMonth(month.SelectedIndex + 1, fromBox, toBox)
        If printBox IsNot Nothing Then printBox.Value = Today
    End Sub

    ''' <summary>A combo filled with the rows of sql: the first column is its value.</summary>
    Friend Sub SbFill(ByVal c As ComboBox, ByVal sql As String)
        Dim t = AccQuery(sql, {})
        c.DataSource = t : c.DisplayMember = t.Columns(0).ColumnName : c.ValueMember = t.Columns(0).ColumnName
        c.SelectedIndex = -1
    End Sub

    ''' <summary>The revenue accounts (511...) of the chart.</summary>
    Friend Const SqlRevenueAccounts As String = "SELECT Tk, Ten_tk FROM dmtk WHERE Tk LIKE '511%' ORDER BY Tk"
    ''' <summary>The item groups (dmnhomvt) of the catalog.</summary>
    Friend Const SqlItemGroups As String = "SELECT Ma_nhom, Ten_nhom FROM dmnhomvt ORDER BY Ma_nhom"
End Module
