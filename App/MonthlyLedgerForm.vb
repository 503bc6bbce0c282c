' Recomputes, for the current branch (gbChiNhanh), the period postings that table CT7180 holds for
' a user-chosen list of account codes, using the transfers stored in CTKC7180. The Process button
' runs the whole job: GetParameters reads the dates, the account list and the currency into form
' fields, and the reset and recompute steps then read those fields. Because of this, GetParameters
' must run before any step that uses sTK, sTK_Del or the dates. The month combo fills the date
' editors through capnhatdate, and MonthProcessingGroup switches the form between month mode and
' date-range mode.
Imports System.Collections.Generic
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public NotInheritable Class MonthlyLedgerForm
    Dim n_hh As Integer
    Dim nThang As Integer
    Dim nNgay As Integer
    Dim nNam As Integer
    Dim LOAI_FORM As Integer
    Dim KHO As Integer
    Dim LAY_GIA As Integer
    Dim Sql As String
    Dim LOAI_TIEN As String
    Dim sTK As String
    Dim sTK_Del As String
    Dim sTK_Rec As String
    Dim t_ngay, d_ngay As String
    Dim tu_ngay, den_ngay As Date

    Public Sub New()
        InitializeComponent()
        AddHandler Me.KeyDown, AddressOf MonthlyLedgerForm_KeyDown
        AddHandler Me.Load, AddressOf MonthlyLedgerForm_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler FromDateEdit.KeyDown, AddressOf FromDateEdit_KeyDown
        AddHandler FromMonthCombo.SelectedValueChanged, AddressOf FromMonthCombo_SelectedValueChanged
    End Sub

    Private Sub GetConst()
        LOAI_FORM = LoanTypeGroup.EditValue
    End Sub

    Private Sub Set_Val()
        GetConst()
        ' Expects yyyyMM text. For example, "202403" gives nNam 2024 and nThang 3 through implicit
        ' Integer conversion. Text shorter than six characters throws.
        nNam = MonthCombo.Text.Substring(0, 4)
        nThang = MonthCombo.Text.Substring(4, 2)
    End Sub

    Private Sub GetParameters()
        'Ngay chung tu
        t_ngay = FromDateEdit.Text.Trim
        d_ngay = ToDateEdit.Text.Trim

        ' Tai khoan xu ly
        sTK = BuildCodeList(AccountCodeEdit.Text.Trim)
        ' sTK and sTK_Del come from the same text, so both hold the same parenthesised list.
        sTK_Del = BuildCodeList(AccountCodeEdit.Text.Trim)
        'Loai tien dang su dung
        If CurrencyTypeRadio.EditValue = 0 Then
            ' Radio value 0 maps to "N", and any other value maps to "V".
            LOAI_TIEN = "N"
        Else : LOAI_TIEN = "V"
        End If

        ' Convert.ToDateTime throws on text it can't parse, so an empty or malformed date stops
        ' the run at this point.
        tu_ngay = Convert.ToDateTime(FromDateEdit.Text)
        den_ngay = Convert.ToDateTime(ToDateEdit.Text)
    End Sub

    Private Sub GetParameters154(ByVal sTK_Arr As String)
        ' Tai khoan xu ly
        sTK = BuildCodeList(sTK_Arr)
        sTK_Del = BuildCodeList(sTK_Arr)
    End Sub

    ''' <summary>
    ''' Splits on commas and strips spaces and single quotes from each piece. It drops empty pieces
    ''' and passes each code through gbDBQuote. For example, " '111', 152 ,," gives "(" &amp;
    ''' gbDBQuote("111") &amp; "," &amp; gbDBQuote("152") &amp; ")". Empty input gives "()".
    ''' </summary>
    Private Function BuildCodeList(ByVal codes As String) As String
        Dim items As New List(Of String)
        For Each part As String In codes.Split(","c)
            Dim code As String = part.Trim().Trim("'"c).Trim()
            If code.Length > 0 Then items.Add(gbDBQuote(code))
        Next
        Return "(" & String.Join(",", items.ToArray()) & ")"
    End Function

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProcessButton.Click
        Call Process_Data()
    End Sub

    Private Sub Process_Data()
        ' The progress bar is switched on before the work starts and switched off only after the
        ' last step returns.
        Progress_On()

        GetParameters()

        ' J5: TM_Nhap_Muon_Tra - TM_Tra_Nhap_Muon = (NhapMuon - XuatTra) - (XuatMuon - NhapTra)

        ' Buoc 1. Xoa phat sinh
        ' J51: Nhap muon - Nhap tra
        Xoa_SPS_Nhap_Muon_Nhap_Tra()

        ' J52: Nhap tra - Xuat muon
        Xoa_SPS_Xuat_Muon_Xuat_Tra()

        ' Must follow both reset steps, because it fills the Ns, Xs and closing columns that those
        ' steps cleared.
        Xu_ly_SPS_TKK_Muon_Tra(sTK, t_ngay, d_ngay)

        Progress_Off()
    End Sub

    Private Sub Xoa_SPS_Nhap_Muon_Nhap_Tra()

        ' J51: NHAP MUON - NHAP TRA
        Sql = "UPDATE CT7180" &
              " SET Dk7180_154=0, Du7180_154=0, Cps_NhapNgoai=0, Cps_vat_NhapNgoai=0, CuoiK7180_154=0" &
              " WHERE Ma_Nx=" & gbDBQuote(gbChiNhanh)
        ' These two resets touch only the rows of CT7180 that belong to the current branch.
        gbSqlExec(Sql, False)
        ' Clears the received and issued date columns and the running amounts that
        ' Xu_ly_SPS_TKK_Muon_Tra later refills.
        Sql = "UPDATE CT7180" &
              " SET Dn7180_154=NULL, Dx7180_154=NULL, Ns7180_154=0, Xs7180_154=0" &
              " WHERE Ma_Nx=" & gbDBQuote(gbChiNhanh)
        gbSqlExec(Sql, False)

        ' Xoa TK co chi tiet
        Sql = "UPDATE CT7180" &
              " SET " & sTK_Rec & "7180_154=0" &
              " WHERE Ma_Nx=" & gbDBQuote(gbChiNhanh)
        gbSqlExec(Sql, False)

        ' The filter keeps only rows whose Ma_nx is in the chosen code list and also equals the
        ' branch code.
        Sql = "DELETE FROM CTKC7180 " &
              " WHERE Ma_nx IN " & sTK_Del &
              "   AND Ma_Nx=" & gbDBQuote(gbChiNhanh)
        gbSqlExec(Sql, False)

        'TK 152
        Sql = "UPDATE CT7180" &
              " SET " & sTK_Rec & "7180=0" &
              " WHERE Ma_Nx=" & gbDBQuote(gbChiNhanh)
        gbSqlExec(Sql, False)

        Sql = "DELETE FROM CTKC7180 " &
              " WHERE Ma_Nx IN " & sTK_Del &
              "   AND Ma_Nx=" & gbDBQuote(gbChiNhanh)
        gbSqlExec(Sql, False)

    End Sub

    Private Sub PickAccountButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickAccountButton.Click
        Dim newTK As New f_ChonTK
        With newTK
            ' Sends a fixed group string to the picker before it is shown as a modal dialog.
            .Nhom = "111112111113" & "141" & "144" & "152" & "153" & "151" & "'1562', '1567'" & "156" & "711" & "911"
            .ShowDialog()

            ' If the dialog leaves Tag as Nothing, the account text stays as it was.
            If Not .Tag Is Nothing Then
                AccountCodeEdit.Text = .Tag.ToString
            Else
                Exit Sub

            End If

        End With

    End Sub

    Private Sub PickAllAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PickAllAccountsButton.Click
        AccountCodeEdit.Text = Chuoi_tat_ca_Tai_khoan
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        capnhatdate(FromDateEdit, ToDateEdit, MonthCombo)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MonthCombo.KeyDown
        Call gbXuLyKeyDown_CBoList(MonthCombo, e)
    End Sub

    Private Sub ToDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ToDateEdit.KeyDown
        Call gbXuLyKeyDown_TextEdit(ToDateEdit, e)
    End Sub

    Private Sub MonthProcessingGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthProcessingGroup.SelectedIndexChanged
        ' Value 1 enables the month controls and value 2 enables the date editors. Any other value
        ' leaves the enabled state unchanged.
        Select Case MonthProcessingGroup.EditValue
            Case 1
                'Theo thang
                MonthCombo.Enabled = True
                MonthLabel.Enabled = True
                ToDateLabel.Enabled = False
                FromDateLabel.Enabled = False
                FromDateEdit.Enabled = False
                ToDateEdit.Enabled = False
                ToMonthLabel.Enabled = True
                FromMonthLabel.Enabled = True
                FromMonthCombo.Enabled = True
                ToMonthCombo.Enabled = True
            Case 2
                'Theo khoang thoi gian
                MonthCombo.Enabled = False
                MonthLabel.Enabled = False
                ToMonthLabel.Enabled = False
                FromMonthLabel.Enabled = False
                FromMonthCombo.Enabled = False
                ToMonthCombo.Enabled = False
                ToDateLabel.Enabled = True
                FromDateLabel.Enabled = True
                FromDateEdit.Enabled = True
                ToDateEdit.Enabled = True
        End Select
    End Sub


    Private Sub MonthlyLedgerForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        For m As Integer = 1 To 12
            ' Item text is N() followed by the two-digit month, which matches the yyyyMM layout
            ' that Set_Val parses.
            MonthCombo.Properties.Items.Add(N() & Format(m, "00"))
            FromMonthCombo.Properties.Items.Add(m)
            ToMonthCombo.Properties.Items.Add(m)
        Next
        ' Selects the item for the month of G.Von_bang_ngay, since items are added in month order
        ' starting at index 0.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        FromMonthCombo.SelectedIndex = 0
        ToMonthCombo.SelectedIndex = 11
        ' Starts the form in month mode.
        MonthProcessingGroup.EditValue = 1
        CurrencyTypeRadio.EditValue = 0
        LoanTypeGroup.EditValue = 0
    End Sub

    Private Sub MonthlyLedgerForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Passes focus on to the next control, so the progress bar never keeps focus.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub FromDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Call gbXuLyKeyDown_TextEdit(FromDateEdit, e)
    End Sub

    ''' <summary>The range of months never ends before it starts.</summary>
    Private Sub FromMonthCombo_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If ToMonthCombo.SelectedIndex < FromMonthCombo.SelectedIndex Then ToMonthCombo.SelectedIndex = FromMonthCombo.SelectedIndex
    End Sub

    ''' <summary>
    ''' J52: the branch's issued-borrowed / issued-returned postings of the chosen accounts start again
    ''' from zero.
    ''' </summary>
    Private Sub Xoa_SPS_Xuat_Muon_Xuat_Tra()
        ' The branch goes in as a parameter, while sTK is spliced in as the list that
        ' BuildCodeList produced.
        Using cmd As New SqlClient.SqlCommand("UPDATE CT7180 SET Xs7180_154 = 0, Dx7180_154 = NULL WHERE Ma_Nx = @cn AND Ma_tk IN " & sTK, SqlConn)
            cmd.Parameters.AddWithValue("@cn", gbChiNhanh)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The branch's postings of the chosen accounts for the period, from its transfers (CTKC7180):
    ''' amounts in as received (Ns), amounts out as issued (Xs), and the closing balance from the opening.
    ''' </summary>
    Private Sub Xu_ly_SPS_TKK_Muon_Tra(ByVal accounts As String, ByVal fromDate As String, ByVal toDate As String)
        ' Shared tail of both subqueries. Each one appends a sign test on So_tien, so that
        ' positive and negative transfers are summed separately.
        Dim inPeriod As String = "FROM CTKC7180 k WHERE k.Ma_nx = CT7180.Ma_Nx AND k.Ngay >= @tu AND k.Ngay < @den AND k.So_tien "
        ' Transfers of +100, -30 and +20 give Ns 120 and Xs 30. When no rows match, ISNULL yields
        ' 0. The second statement must run after the first because it reads the new Ns and Xs
        ' values. With Dk NULL, it computes 0 + 120 - 30 = 90.
        For Each sql As String In {"UPDATE CT7180 SET Ns7180_154 = ISNULL((SELECT SUM(k.So_tien) " & inPeriod & "> 0), 0), Xs7180_154 = ISNULL((SELECT -SUM(k.So_tien) " & inPeriod & "< 0), 0)",
                                   "UPDATE CT7180 SET CuoiK7180_154 = ISNULL(Dk7180_154, 0) + Ns7180_154 - Xs7180_154"}
            Using cmd As New SqlClient.SqlCommand(sql & " WHERE Ma_Nx = @cn AND Ma_tk IN " & accounts, SqlConn)
                cmd.Parameters.AddWithValue("@cn", gbChiNhanh)
                cmd.Parameters.AddWithValue("@tu", CDate(fromDate))
                ' The upper bound is the day after toDate, and the test is strict. So a toDate of
                ' 31 January includes every time on that day but nothing from 1 February. CDate
                ' parses the text using the current culture.
                cmd.Parameters.AddWithValue("@den", CDate(toDate).AddDays(1))
                cmd.ExecuteNonQuery()
            End Using
            ' Two statements at 50 each move the bar forward by 100 in total.
            ProgressBar.Position += 50
        Next
    End Sub

End Class
