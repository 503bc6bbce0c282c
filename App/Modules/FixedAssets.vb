Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' The fixed asset forms: the catalog dmtaisan, an asset's depreciation by month (Kh_thang a month from the
''' month of Ngay_trich on top of Lkkh_dau, up to its cost, none after the month it is sold), its disposal and the month's
''' depreciation voucher.
''' </summary>
Friend Module FixedAssets
    Friend Const SqlAssets As String = "SELECT Ma_ts, Ten_ts FROM dmtaisan ORDER BY Ma_ts"

    ''' <summary>The asset of code, Nothing when the catalog lacks it.</summary>
    Friend Function TsRow(code As String) As DataRow
        Dim t = AccQuery("SELECT * FROM dmtaisan WHERE Ma_ts = @p0", {code.Trim()})
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    ''' <summary>Shows the asset's columns in the boxes (box, column, box, column...); Nothing (boxes kept) for an unknown code.</summary>
    Friend Function TsShow(code As String, boxes As Object()) As DataRow
        Dim r = TsRow(code)
        If r Is Nothing Then Return Nothing
        For i = 0 To boxes.Length - 1 Step 2
            Dim b = boxes(i), v = r(CStr(boxes(i + 1)))
            If TypeOf b Is DateTimePicker Then
                If Not IsDBNull(v) Then b.Value = CDate(v)
            ElseIf TypeOf b Is UltraNumericEditor Then
                b.Value = If(IsDBNull(v), 0D, v)
            Else
                b.Text = Convert.ToString(v)
            End If
        Next
        Return r
    End Function

    ''' <summary>The boxes' values by column.</summary>
    Friend Function TsValues(boxes As Object()) As Dictionary(Of String, Object)
        Return Enumerable.Range(0, boxes.Length \ 2).ToDictionary(Function(i) CStr(boxes(2 * i + 1)), Function(i) If(TypeOf boxes(2 * i) Is DateTimePicker, CObj(boxes(2 * i).Value.Date),
            If(TypeOf boxes(2 * i) Is UltraNumericEditor, boxes(2 * i).Value, CObj(boxes(2 * i).Text.Trim()))))
    End Function

    ''' <summary>Writes the boxes into the asset of code, added or changed; an empty code or name, or a new code already there, is refused (False).</summary>
    Friend Function TsWrite(code As String, isNew As Boolean, boxes As Object()) As Boolean
        Dim v = TsValues(boxes), name = CStr(v("Ten_ts"))
        Dim fault = CatFault(code = "" OrElse name = "", isNew AndAlso TsRow(code) IsNot Nothing)
        If fault <> "" Then Return CatRefuse(If(code <> "" AndAlso name = "", "Chưa nhập tên tài sản.", fault))
        CatWrite("dmtaisan", 1, New String() {"Ma_ts"}.Concat(v.Keys).ToArray(), New Object() {code}.Concat(v.Values).ToArray())
        Return True
    End Function

    ''' <summary>The catalog in the grid, its greatest code beside; the lists of assets, accounts, groups, currencies and whether to depreciate.</summary>
    Friend Sub TsLists(grid As DataGridView, maxLabel As Control, assets As ComboBox(), accounts As ComboBox(), group As ComboBox, currency As ComboBox, depreciate As ComboBox)
        grid.DataSource = AccQuery("SELECT Ma_ts, Ten_ts, Dvt, So_luong, Nguyen_gia, Kh_thang, Ngay_trich, Ngay_ban FROM dmtaisan ORDER BY Ma_ts", {})
        For Each c As DataGridViewColumn In grid.Columns
            c.HeaderText = Split("Mã TS|Tên tài sản|ĐVT|Số lượng|Nguyên giá|KH tháng|Ngày tính KH|Ngày bán", "|")(c.Index)
        Next
        maxLabel.Text = "Mã lớn nhất: " & VcText("SELECT MAX(Ma_ts) FROM dmtaisan")
        For Each c In assets
            CatCombo(c, SqlAssets)
        Next
        For Each c In accounts
            CatCombo(c, SqlAccounts)
        Next
        CatCombo(group, "SELECT Ma_nhom, MAX(Ten_nhom) AS Ten_nhom FROM dmtaisan WHERE Ma_nhom <> '' GROUP BY Ma_nhom")
        If currency.Items.Count = 0 Then currency.Items.AddRange({"VND", "USD"}) : depreciate.Items.AddRange({"Có", "Không"})
    End Sub

    ''' <summary>The code of the asset in the grid's current row, "" when none.</summary>
    Friend Function TsGridCode(grid As DataGridView) As String
        Return If(grid.CurrentRow Is Nothing, "", Convert.ToString(grid.CurrentRow.Cells("Ma_ts").Value))
    End Function

    ''' <summary>Depreciation accumulated to the end of the month of d (r: the asset's row or values by column).</summary>
    Friend Function TsAccumulated(r As Object, d As Date) As Decimal
        Dim n = 0
        If Not IsDBNull(r("Ngay_trich")) AndAlso Convert.ToString(r("Co_kh")) <> "Không" Then
            Dim last = If(Not IsDBNull(r("Ngay_ban")) AndAlso CDate(r("Ngay_ban")) < d, CDate(r("Ngay_ban")), d), start = CDate(r("Ngay_trich"))
            n = Math.Max(0, (last.Year - start.Year) * 12 + last.Month - start.Month + 1)
        End If
        Return Math.Min(CDec(r("Nguyen_gia")), CDec(r("Lkkh_dau")) + n * CDec(r("Kh_thang")))
    End Function

    ''' <summary>Depreciation of the month of d.</summary>
    Friend Function TsMonth(r As Object, d As Date) As Decimal
        Return TsAccumulated(r, d) - TsAccumulated(r, New Date(d.Year, d.Month, 1).AddDays(-1))
    End Function

    ''' <summary>Shows the depreciation of each month of the working year, of the asset as the boxes have it, in the twelve editors (January first).</summary>
    Friend Sub TsShowMonths(code As String, boxes As Object(), months As Control())
        Dim v = TsValues(boxes), r = TsRow(code)
        v("Ngay_ban") = If(r Is Nothing, DBNull.Value, r("Ngay_ban"))
        For i = 0 To 11
            CType(months(i), Object).Value = TsMonth(v, New Date(G.Von_bang_ngay.Year, i + 1, 1))
        Next
    End Sub

    ''' <summary>A month's depreciation: what is left of the cost after the opening depreciation, over the months of its life.</summary>
    Friend Function TsPerMonth(cost As Object, opening As Object, months As Object) As Decimal
        Return If(Val(months) <= 0, 0D, Math.Round((CDec(cost) - CDec(opening)) / CDec(Val(months))))
    End Function

    ''' <summary>The depreciation lines of the month of d, one per asset: to the debit account given (else the asset's expense account) from its depreciation account.</summary>
    Friend Function TsDepreciationLines(d As Date, tkNo As String) As List(Of Dictionary(Of String, Object))
        Return AccQuery("SELECT * FROM dmtaisan ORDER BY Ma_ts", {}).Rows.Cast(Of DataRow)().Where(Function(r) TsMonth(r, d) > 0).Select(Function(r) New Dictionary(Of String, Object) From {
            {"ngay_ct", d}, {"kieu_ct", "Khấu hao TSCĐ"}, {"dien_giai", "Khấu hao " & CStr(r("Ma_ts")) & " - " & CStr(r("Ten_ts"))}, {"tk_no", If(tkNo <> "", tkNo, Convert.ToString(r("Tk_cp")))},
            {"tk_co", If(Convert.ToString(r("Tk_kh")) = "", "214", CStr(r("Tk_kh")))}, {"so_tien", TsMonth(r, d)}}).ToList()
    End Function
End Module
