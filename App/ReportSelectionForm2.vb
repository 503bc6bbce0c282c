' Reads the current-year database name and a company name when the form loads. The update button
' fires two handlers. One opens a form for each ticked statement box. The other, after a Yes
' answer, copies rows of VW_UNG_LUONG_CHUNGTU into the current-year Chungtu table, either row for
' row or grouped, then locks the button. The inserts depend on the name stored at load.
Imports System.Data.SqlClient
Public NotInheritable Class ReportSelectionForm2
    Private strKeToanTong As String
    ''' <summary>
    ''' Database name used as the prefix of the three-part table names, such as
    ''' &lt;db&gt;.dbo.Chungtu, in the inserts.
    ''' </summary>
    Private strKeToanNamNay As String

    Private Sub ReportSelectionForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Cnkt As SqlConnection
        Cnkt = New SqlConnection(gf_CnStr_KeToan)
        Cnkt.Open()
        strKeToanTong = gf_GetValue_SQL("select DBKeToan from HT_Congty")
        strKeToanNamNay = gf_GetValue_SQL("select DBNam from HT_CauHinh")
        AccountingRegimeLabel.Text = gf_GetValue_SQL_NoConnect("select TenDVCS from HT_CongTy")
        Cnkt.Close()
        Cnkt = Nothing
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Dispose()
    End Sub

    ''' <summary>Each statement ticked is built in its own form: the trial balance, the income statement, the cash flow, the ledger checks, the notes.</summary>
    Private Sub BuildStatements(ByVal sender As Object, ByVal e As EventArgs) Handles UpdateButton.Click
        ' Each pair holds a check box and the form type it opens, taken in array order. Ticking
        ' IncomeStatementCheck and NotesCheck opens PeriodOptionsForm, then ReportPrintForm3. Both
        ' cash-flow boxes open LedgerRangeDialog.
        For Each c In {New Object() {BalanceSheetCheck, GetType(ReportPrintForm4)}, New Object() {IncomeStatementCheck, GetType(PeriodOptionsForm)}, New Object() {CashFlowDirectCheck, GetType(LedgerRangeDialog)},
                       New Object() {CashFlowIndirectCheck, GetType(LedgerRangeDialog)}, New Object() {CheckKTTK, GetType(LedgerCheckForm)}, New Object() {NotesCheck, GetType(ReportPrintForm3)}}
            If CType(c(0), DevExpress.XtraEditors.CheckEdit).Checked Then MenuForms.Open(CType(c(1), Type))
        Next
    End Sub

    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Dim Cnkt As SqlConnection


        ' Any answer other than Yes leaves the data and the buttons unchanged.
        If gf_Ans("Có muốn sử dụng dữ liệu nhập lương trước đây nữa không ?") = Windows.Forms.DialogResult.Yes Then
            Cnkt = New SqlConnection(gf_CnStr_KeToan)
            Cnkt.Open()
            If NotesCheck.Checked = True Then
                ' Rows are copied unchanged, limited to those whose Sohieu equals
                ' strKeToanTemp_Luong. Quotes are doubled so the value stays one SQL literal.
                gf_ExecuteSQL_NoUpdate("Insert into " & strKeToanNamNay & ".dbo.Chungtu(Sohieu, NgayHachToan, MaKHoan_Thu,MaHTraNS,MoneyPayment, MaTK, MaTKDu,Soluong, Dongia, Thanhtien,MaCP_Luong1,MaCP_Luong2,MaRate, TKVang,TyGia,Amount_No,Amount_Co, SoQd, NgayQD, NguoiLap,NgayLap,NguoiDuyet,NgayDuyet) " & _
                        "select Sohieu,NgayHachToan,MaKHoan_Thu,MaHTraNS,MoneyPayment, MaTK, MaTKDu,Soluong, Dongia, Thanhtien,MaCP_Luong1,MaCP_Luong2,MaRate, TKVang,TyGia,Amount_No,Amount_Co, SoQd, NgayQD, NguoiLap,NgayLap,NguoiDuyet,NgayDuyet from " & strKeToanNamNay & ".dbo.VW_UNG_LUONG_CHUNGTU where Sohieu = '" & Replace(strKeToanTemp_Luong, "'", "''") & "'")
            Else
                ' Detail columns are blanked, and Thanhtien becomes Sum(Amount_No+Amount_Co) for
                ' each group. Because the amounts are grouped too, two otherwise equal rows with
                ' Amount_No 100 and Amount_Co 0 merge into one row with Thanhtien 200.
                gf_ExecuteSQL_NoUpdate("Insert into " & strKeToanNamNay & ".dbo.Chungtu(Sohieu, NgayHachToan, MaKHoan_Thu,MaHTraNS,MoneyPayment, MaTK, MaTKDu,Soluong, Dongia, Thanhtien,MaCP_Luong1,MaCP_Luong2,MaRate, TKVang,TyGia,Amount_No,Amount_Co, SoQd, NgayQD, NguoiLap,NgayLap,NguoiDuyet,NgayDuyet) " & _
                        "select Sohieu,NgayHachToan,MaKHoan_Thu,MaHTraNS,'','',MaTKDu, '', '', Sum(Amount_No+Amount_Co) ,MaCP_Luong1,MaCP_Luong2,MaRate, '',TyGia,Amount_No,Amount_Co, SoQd, NgayQD, NguoiLap,NgayLap,NguoiDuyet,NgayDuyet from " & strKeToanNamNay & ".dbo.VW_UNG_LUONG_CHUNGTU where Sohieu = '" & Replace(strKeToanTemp_Luong, "'", "''") & "' " & _
                        "Group by Sohieu,NgayHachToan,MaKHoan_Thu,MaHTraNS,MaTKDu,MaCP_Luong1,MaCP_Luong2,MaRate,TyGia,Amount_No,Amount_Co, SoQd, NgayQD, NguoiLap,NgayLap,NguoiDuyet,NgayDuyet")
            End If

            Cnkt.close()
            Cnkt = Nothing



            ' Neither insert checks for existing rows, so disabling the button stops a second
            ' click from adding them again.
            Me.UpdateButton.Enabled = False
            Me.CloseButton.Enabled = True
            Me.ProgressBar.Visible = False
            gf_Msg("Đã xong dữ liệu lương của năm nay")
        End If
    End Sub
End Class
