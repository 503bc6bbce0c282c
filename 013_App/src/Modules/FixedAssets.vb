Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' The fixed asset forms (issue 28): the catalog dmtaisan, an asset's depreciation by month (Kh_thang a month from the
''' month of Ngay_trich on top of Lkkh_dau, up to its cost, none after the month it is sold), its disposal and the month's
''' depreciation voucher.
''' </summary>
Friend Module FixedAssets
    Friend Const SqlAssets As String = "SELECT Ma_ts, Ten_ts FROM dmtaisan ORDER BY Ma_ts"
    Friend Const TsColumns As String = "Ma_ts, Ten_ts, Dvt, So_luong, Nguyen_gia, Kh_thang, Ngay_trich, Ngay_ban"

    ''' <summary>The asset of code, Nothing when the catalog lacks it.</summary>
    Friend Function TsRow(code As String) As DataRow
        Dim t = AccQuery("SELECT * FROM dmtaisan WHERE Ma_ts = @p0", {code.Trim()})
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    ''' <summary>Shows the asset's columns in the boxes ({box, column} each); Nothing (boxes kept) for an unknown code.</summary>
    Friend Function TsShow(code As String, boxes As Object()()) As DataRow
        Dim r = TsRow(code)
        If r Is Nothing Then Return Nothing
        For Each b In boxes
            Dim v = r(CStr(b(1)))
            If TypeOf b(0) Is DateTimePicker Then
                If Not IsDBNull(v) Then b(0).Value = CDate(v)
            ElseIf TypeOf b(0) Is UltraNumericEditor Then
                b(0).Value = If(IsDBNull(v), 0D, v)
            Else
                b(0).Text = Convert.ToString(v)
            End If
        Next
        Return r
    End Function

    ''' <summary>Writes the boxes into the asset of code, added or changed; an empty code or name, or a new code already there, is refused (False).</summary>
    Friend Function TsWrite(code As String, isNew As Boolean, boxes As Object()()) As Boolean
        Dim name = boxes.First(Function(b) CStr(b(1)) = "Ten_ts")(0).Text.Trim()
        Dim fault = CatFault(code = "" OrElse name = "", isNew AndAlso TsRow(code) IsNot Nothing)
        If fault <> "" Then Return CatRefuse(If(name = "" AndAlso code <> "", "Chưa nhập tên tài sản.", fault))
        CatWrite("dmtaisan", 1, New String() {"Ma_ts"}.Concat(boxes.Select(Function(b) CStr(b(1)))).ToArray(),
                 New Object() {code}.Concat(boxes.Select(Function(b) If(TypeOf b(0) Is DateTimePicker, CObj(b(0).Value.Date), If(TypeOf b(0) Is UltraNumericEditor, b(0).Value, b(0).Text.Trim())))).ToArray())
        Return True
    End Function

    ''' <summary>Depreciation accumulated to the end of the month of d.</summary>
    Friend Function TsAccumulated(r As DataRow, d As Date) As Decimal
        Dim n = 0
        If Not IsDBNull(r("Ngay_trich")) AndAlso Convert.ToString(r("Co_kh")) <> "Không" Then
            Dim last = If(Not IsDBNull(r("Ngay_ban")) AndAlso CDate(r("Ngay_ban")) < d, CDate(r("Ngay_ban")), d), start = CDate(r("Ngay_trich"))
            n = Math.Max(0, (last.Year - start.Year) * 12 + last.Month - start.Month + 1)
        End If
        Return Math.Min(CDec(r("Nguyen_gia")), CDec(r("Lkkh_dau")) + n * CDec(r("Kh_thang")))
    End Function

    ''' <summary>Depreciation of the month of d.</summary>
    Friend Function TsMonth(r As DataRow, d As Date) As Decimal
        Return TsAccumulated(r, d) - TsAccumulated(r, New Date(d.Year, d.Month, 1).AddDays(-1))
    End Function

    ''' <summary>Shows the depreciation of each month of the working year in the twelve editors (January first).</summary>
    Friend Sub TsShowMonths(r As DataRow, months As Control())
        For i = 0 To 11
            CType(months(i), Object).Value = If(r Is Nothing, 0D, TsMonth(r, New Date(G.Von_bang_ngay.Year, i + 1, 1)))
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
