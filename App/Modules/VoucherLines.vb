Imports System.Data.SqlClient

''' <summary>
''' The voucher-entry forms save their lines in Ct, which the account books and the
''' ledger view v_so_cai read; numbers run per code on the AutoNumber counter "Ct" &amp; code.
''' </summary>
Friend Module VoucherLines
    ''' <summary>The voucher type of the VAT lines that an invoice's save adds.</summary>
    Friend Const VcTaxKind As String = "Thuế GTGT"

    Friend Function VcNextNumber(maCt As String) As String
        Return maCt & Val_String(CStr(Val(Data_String_NameTable("Ct" & maCt)) + 1))
    End Function

    ''' <summary>Why lines dated ngay may not be saved ("" when they may): its month locked for the user, the books closed on or after that day.</summary>
    Friend Function VcDateFault(ngay As Date) As String
        If MonthLocked(ngay) Then Return "Tháng " & ngay.ToString("MM/yyyy") & " đã khoá: không được ghi chứng từ vào tháng này."
        Dim k = AccQuery("SELECT MAX(Ngay_khoa) FROM Khoa_so", {}).Rows(0)(0)
        If Not IsDBNull(k) AndAlso ngay <= CDate(k) Then Return "Sổ đã khoá đến ngày " & AccDateText(CDate(k)) & "."
        Return ""
    End Function

    ''' <summary>The first of the accounts that the chart lacks, or Nothing.</summary>
    Friend Function VcUnknownAccount(ParamArray accounts() As String) As String
        Dim known = AccQuery("SELECT Tk FROM dmtk", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
        Return accounts.FirstOrDefault(Function(a) Not known.Contains(If(a, "").Trim()))
    End Function

    ''' <summary>Shows fault and gives True when there is one.</summary>
    Friend Function VcRefused(fault As String) As Boolean
        If fault <> "" Then MsgBox(fault, MsgBoxStyle.Exclamation, "Lưu chứng từ")
        Return fault <> ""
    End Function

    ''' <summary>Checks the date and accounts of a voucher's lines; True (after the message) when one is refused.</summary>
    Friend Function VcLinesRefused(ngay As Date, ParamArray accounts() As String) As Boolean
        Dim tk = VcUnknownAccount(accounts)
        Return VcRefused(If(tk IsNot Nothing, "Tài khoản '" & tk & "' không có trong danh mục.", VcDateFault(ngay)))
    End Function

    ''' <summary>Writes the lines (column, value) of voucher maCt/soCt in place of those stored; a new number moves the counter on.</summary>
    Friend Sub VcSave(maCt As String, soCt As String, lines As IEnumerable(Of Dictionary(Of String, Object)))
        Dim isNew = soCt = VcNextNumber(maCt)
        Using cn = NewConnection(), tx = cn.BeginTransaction()
            Dim cmd As New SqlCommand("DELETE FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1", cn, tx)
            cmd.Parameters.AddWithValue("@p0", maCt) : cmd.Parameters.AddWithValue("@p1", soCt)
            cmd.ExecuteNonQuery()
            For Each l In lines
                l("ma_ct") = maCt : l("so_ct") = soCt : l("nguoi_lap") = giaidieu.Ten_Nhan_Vien
                Dim cols = l.Keys.ToList()
                cmd = New SqlCommand("INSERT INTO Ct (" & String.Join(", ", cols) & ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", cn, tx)
                For i = 0 To cols.Count - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(l(cols(i)), DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
            Next
            tx.Commit()
            If isNew Then Update_Key_AutoNumber("Ct" & maCt, cn)
        End Using
    End Sub

    Friend Sub VcDelete(maCt As String, soCt As String)
        AccExec("DELETE FROM Ct WHERE ma_ct = @p0 AND so_ct = @p1", maCt, soCt)
    End Sub

    ''' <summary>The first value of sql's first row as text, "" when there is none.</summary>
    Friend Function VcText(sql As String, ParamArray args() As Object) As String
        Dim t = AccQuery(sql, args)
        Return If(t.Rows.Count = 0 OrElse IsDBNull(t.Rows(0)(0)), "", t.Rows(0)(0).ToString())
    End Function

    Friend Function VcNum(editor As Control) As Decimal
        Dim d As Decimal
        Return If(Decimal.TryParse(editor.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, d), d, 0D)
    End Function

    ''' <summary>The forms' layouts: places a row of controls at y from x on: (control, width, caption or Nothing) each, 4 pixels apart.</summary>
    Friend Sub VcRow(parent As Control, x As Integer, y As Integer, ParamArray items() As Object)
        For i = 0 To items.Length - 1 Step 3
            Dim c = CType(items(i), Control), w = CInt(items(i + 1))
            c.Bounds = New Rectangle(x, If(TypeOf c Is Label, y + 3, y), w, If(TypeOf c Is Button, 24, 20))
            If items(i + 2) IsNot Nothing Then c.Text = CStr(items(i + 2))
            parent.Controls.Add(c)
            x += w + 4
        Next
    End Sub
End Module
