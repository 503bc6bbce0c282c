' Posts a month-end transfer between two chosen accounts for the period typed in StageTextBox.
' Loading fills both account lookups and sets the rate to 100. It then runs clear_du_lieu, which
' looks up the current database name in BP_DATABASE and presets the period and month from
' G.Von_bang_ngay. OkButton_Click runs Create_LNTP_From_PT_DCVSP when InvoiceNumberCheck is
' ticked, as it is after load, and then runs Ket_chuyen, which writes the transfer voucher. Both
' steps derive the month from StageTextBox, so the text must be a yyyyMM number or CInt throws.
Imports System.Data.SqlClient
Public Class AccountPostingForm
#Region "Khai Bao Bien"
    Dim Str_Lech_Chung_Tu As String
    Dim String_Loi_Giai_Dap As String
    Dim Chuoi_Tieu_De As String
    Private Cnn As SqlConnection
    Private cmd As New SqlCommand
#End Region

    Public Sub New()
        InitializeComponent()
        ' ExitButton_Click has no Handles clause, so this line is what wires the button's click to
        ' closing the form.
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub

#Region "Các sự kiện Form"
    Private Sub AccountPostingForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' Escape and F4 call the button handlers directly, so F4 runs exactly the same steps as
    ''' clicking OK.
    ''' </summary>
    Private Sub AccountPostingForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Escape
                ExitButton_Click(sender, e)
            Case Keys.F4
                OkButton_Click(sender, e)
        End Select
    End Sub
    Private Sub AccountPostingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmd = New SqlCommand
        Call load_cbo_ptc_dc_sp()
        Call clear_du_lieu()
    End Sub
#End Region
#Region "Các Store"
    Private Sub load_cbo_ptc_dc_sp()
        Dim dbName As String
        dbName = G.NameDtbHienHanh
        AccFill(txt_tkno, SqlAccounts)
        AccFill(CreditLookUp, SqlAccounts)
        ' The rate is a percentage; 100 transfers the whole balance in Ket_chuyen.
        RateTextBox.Text = "100"
    End Sub
#End Region
    Private Sub clear_du_lieu()
        Me.InvoiceNumberCheck.Checked = True
        Dim sql As String
        Dim msgloi As Long

        msgloi = taoketnoi(Cnn, )
        ' Single quotes in G.Dvsd are doubled so the value stays inside the SQL string literal.
        sql = "Select DBName FROM BP_DATABASE WHERE TenTatDvsd ='" & Replace(G.Dvsd, "'", "''") & "'"


        G.NameDtbHienHanh = Tim_gia_tri(Cnn, sql)
        ' The period (yyyyMM) and the month are read from G.Von_bang_ngay.
        Me.StageTextBox.Text = Format(G.Von_bang_ngay, "yyyyMM")
        ' Months map to indexes 0 to 11, so a March date selects index 2.
        Me.MonthComboBox.SelectedIndex = Month(G.Von_bang_ngay) - 1

    End Sub
#Region "Cac ham nut bam"
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The OK button is left enabled only when G.bophan starts with "HCH"; the same test is
        ' applied again after the run.
        If Mid(G.bophan, 1, 3) <> "HCH" Then
            OkButton.Enabled = False
        Else
            OkButton.Enabled = True
        End If

        Me.Cursor = Cursors.WaitCursor

        Me.ProgressBar.Properties.Minimum = 0
        Me.ProgressBar.Properties.Maximum = 10

        If Me.InvoiceNumberCheck.Checked = True Then Call Create_LNTP_From_PT_DCVSP()
        Call Ket_chuyen()

        Me.ProgressBar.EditValue = Me.ProgressBar.Properties.Minimum
        Me.Cursor = Cursors.Default
        MsgBox("Đã chạy xong, phục vụ đồng chí !", MsgBoxStyle.Information, "Chạy xong")
        Me.ProgressBar.EditValue = Me.ProgressBar.Properties.Minimum
        Me.Cursor = Cursors.Default
        If Mid(G.bophan, 1, 3) <> "HCH" Then
            OkButton.Enabled = False
        Else
            OkButton.Enabled = True
        End If
    End Sub
    Private Sub Create_LNTP_From_PT_DCVSP()
        'tinh so luong xuat kho
        Dim obj As New mayxuat
        Dim cmd As SqlCommand
        Dim msgloi As Long
        Dim kq As Object
        ' A stage of 202403 gives giaidoan 20240301, the first of that month. mayxuat turns it
        ' into the month's first and last day as dd/MM/yyyy text, which style 103 in convert reads
        ' day-first.
        Dim giaidoan = CInt(Me.StageTextBox.Text) * 100 + 1
        Dim sql_caytrong = "select distinct v.ma_vt  ,v_caytrong1.solo  , v.ma_vv  , v_caytrong1.ma_kho from v_caytrong1 , v_GMnewT v,tq_vat_tu1vv_dm_tt155 v1 where left(str(giaidoan),4)+RIGHT(str(giaidoan),2)  =@giaidoan and  v.ngay >= convert(datetime,'" & obj.timngaydauthang(giaidoan) & "',103) and v.ngay <= convert(datetime,'" & obj.timngaycuoithang(giaidoan) & "',103)  and v_caytrong1.ma_nx = (v.mahang)  and v_caytrong1.ma_nx = v1.ma_vt order by v.ma_vt,v.ma_vv"

        msgloi = taoketnoi(Cnn, )
        cmd = New SqlCommand(sql_caytrong, Cnn)
        cmd.Parameters.AddWithValue("@giaidoan", Me.StageTextBox.Text)
        kq = cmd.ExecuteScalar()
        Dim phieu_nhap As String = "Select ma_kh,sophat from nx where left(str(sophat),4)+RIGHT(str(sophat),2)=@giaidoan and ma_kh='0001' group by ma_kh,sophat order by sophat "
        Dim table_nx As DataTable
        Dim ADAP_nx As SqlDataAdapter

        msgloi = taoketnoi(Cnn)

        ADAP_nx = New SqlDataAdapter(phieu_nhap, Cnn)
        ADAP_nx.SelectCommand.Parameters.AddWithValue("@giaidoan", Me.StageTextBox.Text)
        table_nx = New DataTable
        ADAP_nx.Fill(table_nx)
        ' Nothing is deleted unless the nx query finds at least one row with ma_kh '0001' for the
        ' stage; ma_nx rows are removed before nx rows.
        If table_nx.Rows.Count > 0 Then
            Dim xoaphieu_nx As String = "Delete from ma_nx where left(str(phat),6)='" & giaidoan & "' and ma_kh='0001'"
            msgloi = ghi_sql(xoaphieu_nx, Cnn)

            Dim xoa_nx As String = "Delete from nx where left(str(sophat),6)='" & giaidoan & "' and ma_kh='0001'"
            msgloi = ghi_sql(xoa_nx, Cnn)
        End If


    End Sub
    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The period's closing entry (voucher KC): the balance that the debit account's rows of the month
    ''' leave on its credit side, times the rate in %, goes to the credit account on the month's last day
    ''' (a debit balance the other way). Run again, it replaces its entry; refused in a closed period.
    ''' </summary>
    Private Sub Ket_chuyen()
        Dim tkNo = AccValue(txt_tkno), tkCo = AccValue(CreditLookUp)
        ' Without both accounts the posting is skipped silently, before any lock check or delete.
        If tkNo = "" OrElse tkCo = "" Then Return
        Dim obj As New mayxuat, giaidoan = CInt(Me.StageTextBox.Text) * 100 + 1
        ' d1 and d2 bound the month inclusively; the balance query uses both and the voucher is
        ' dated d2.
        Dim d1 = Date.ParseExact(obj.timngaydauthang(giaidoan), "dd/MM/yyyy", Nothing), d2 = Date.ParseExact(obj.timngaycuoithang(giaidoan), "dd/MM/yyyy", Nothing)
        ' Any Khoa_so row locked on or after the month's last day blocks the run, so locking a
        ' later month also blocks this one.
        If CInt(AccQuery("SELECT COUNT(*) FROM Khoa_so WHERE Ngay_khoa >= @p0", {d2}).Rows(0)(0)) > 0 Then
            MsgBox("Kỳ " & Me.StageTextBox.Text & " đã khoá sổ, không kết chuyển được.", MsgBoxStyle.Exclamation) : Return
        End If
        ' Stage 202403 with accounts 511 and 911 gives KC202403-511-911; the delete keys on this
        ' number, so vouchers of other account pairs are kept.
        Dim soCt = "KC" & Me.StageTextBox.Text & "-" & tkNo & "-" & tkCo
        AccExec("DELETE FROM Ct WHERE ma_ct = 'KC' AND so_ct = @p0", soCt)
        ' LIKE with tkNo & "%" takes in every account that begins with tkNo, and ISNULL yields 0
        ' when no rows match. Credits of 1,000 and debits of 200 at rate 50 give 800 × 50 / 100 =
        ' 400. Val returns 0 for text that does not start with a number, which makes the result 0.
        Dim du = CDec(AccQuery("SELECT ISNULL(SUM(Ps_co - Ps_no), 0) FROM v_so_cai WHERE Tk LIKE @p0 AND ngay_ct >= @p1 AND ngay_ct <= @p2", {tkNo & "%", d1, d2}).Rows(0)(0)) * CDec(Val(RateTextBox.Text)) / 100
        ' A zero result still leaves the old voucher deleted, so no KC entry remains for this pair
        ' and month.
        If du = 0 Then Return
        ' A du of -300 posts debit tkCo and credit tkNo for 300.
        AccExec("INSERT INTO Ct (ma_ct, so_ct, ngay_ct, dien_giai, tk_no, tk_co, so_tien, nguoi_lap) VALUES ('KC', @p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                soCt, d2, "Kết chuyển " & tkNo & " sang " & tkCo, If(du > 0, tkNo, tkCo), If(du > 0, tkCo, tkNo), Math.Abs(du), giaidieu.Ten_Nhan_Vien)
    End Sub
#End Region
End Class
