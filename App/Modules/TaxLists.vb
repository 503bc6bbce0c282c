''' <summary>
''' The VAT lists of the tax forms: each invoice that InvoiceEntryForm saved in Ct with its VAT lines
''' (kind VcTaxKind), sales when the VAT is credited to 333, purchases when it is debited to 133.
''' </summary>
Friend Module TaxLists
    Friend ReadOnly TaxColumns As String() = {"ngay_ct|Ngày|65", "so_hoadon|Số HĐ|60", "serial_hd|Ký hiệu|60", "ma_kh|Mã KH|55", "ten_kh|Tên khách hàng|170", "tien_hang|Doanh số chưa thuế|95", "thue_suat|TS %|40", "tien_thue|Thuế GTGT|85"}

    ''' <summary>
    ''' The invoices from d1 to d2 with their goods, VAT and its rate (at rate only, when given; VAT on the account given, else 133 or 333), and a total row;
    ''' the goods less the discount when lessDiscount; one row per invoice number when byInvoice; with the columns more asks of the address (dia_chi), discount, payable.
    ''' </summary>
    Friend Function TaxInvoices(ByVal d1 As Date, ByVal d2 As Date, ByVal purchases As Boolean, Optional ByVal rate As Object = Nothing, Optional ByVal account As String = "", Optional ByVal lessDiscount As Boolean = False, Optional ByVal byInvoice As Boolean = False, Optional ByVal more As String() = Nothing) As DataTable
        Dim tax = "c.kieu_ct = @p0 AND c." & If(purchases, "tk_no", "tk_co") & " LIKE @p3", key = If(byInvoice, "c.so_hoadon", "c.so_ct")
        Dim t = AccQuery("SELECT MIN(c.ngay_ct) AS ngay_ct, MAX(c.so_ct) AS so_ct, MAX(c.so_hoadon) AS so_hoadon, MAX(c.serial_hd) AS serial_hd, MAX(c.ma_kh) AS ma_kh, MAX(k.ten_kh) AS ten_kh, MAX(k.dia_chi) AS dia_chi," &
            " SUM(CASE WHEN c.kieu_ct = @p0 THEN 0 ELSE c.so_tien END) AS tien_hang, SUM(CASE WHEN c.kieu_ct = @p0 THEN 0 ELSE c.chiet_khau END) AS chiet_khau, 0.0 AS thue_suat, SUM(CASE WHEN " & tax & " THEN c.so_tien ELSE 0 END) AS tien_thue," &
            " SUM(CASE WHEN " & tax & " THEN c.so_tien WHEN c.kieu_ct = @p0 THEN 0 ELSE c.so_tien - c.chiet_khau END) AS thanh_toan" &
            " FROM Ct c LEFT JOIN dmkh k ON k.Ma_kh = c.ma_kh WHERE c.ngay_ct >= @p1 AND c.ngay_ct <= @p2 GROUP BY c.ma_ct, " & key & " HAVING SUM(CASE WHEN " & tax & " THEN 1 ELSE 0 END) > 0 ORDER BY MIN(c.ngay_ct), " & key, {VcTaxKind, d1, d2, If(account = "", If(purchases, "133", "333"), account) & "%"})
        For Each c As DataColumn In t.Columns
            c.ReadOnly = False : c.AllowDBNull = True
        Next
        For Each r In t.Rows.Cast(Of DataRow)().ToList()
            r("thue_suat") = If(CDec(r("tien_hang")) = 0, 0D, Math.Round(CDec(r("tien_thue")) * 100 / CDec(r("tien_hang"))))
            If lessDiscount Then r("tien_hang") = CDec(r("tien_hang")) - CDec(r("chiet_khau"))
            If rate IsNot Nothing AndAlso CDec(r("thue_suat")) <> CDec(rate) Then t.Rows.Remove(r)
        Next
        Dim total = t.Rows.Add() : total("ten_kh") = "Cộng"
        For Each c In {"tien_hang", "chiet_khau", "tien_thue", "thanh_toan"}
            total(c) = t.Rows.Cast(Of DataRow)().Where(Function(r) r IsNot total).Sum(Function(r) CDec(r(c)))
        Next
        For Each c In {"dia_chi", "chiet_khau", "thanh_toan"}.Except(If(more, New String() {})).ToList() : t.Columns.Remove(c) : Next
        Return t
    End Function
End Module
