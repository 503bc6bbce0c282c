' Records, for a chosen project and month, the cost of accepted work split into raw materials,
' labor, machinery and processing, stored in Gt_nghiem_thu. Loading fills the grid with that
' month's rows and shows the project's PbWip figures: cumulative from January, and for the current
' month alone. Saving replaces any row with the same month, project and voucher number. Saving and
' deleting both reload the grid afterwards. sNam and sThang are set only by LoadDataButton_Click,
' so the load on form open must run before saving or showing figures.
Imports System.Data.SqlClient
Public NotInheritable Class CostAllocationForm2
    Dim cnSQL As New SqlConnection
    Private dtGrid As DataTable
    Private dtWork As DataTable
    Private da As SqlDataAdapter
    ''' <summary>
    ''' sNam is the four-digit year and sThang the two-digit month; joined as sNam &amp; sThang they
    ''' form the Thang key, for example "yyyy07".
    ''' </summary>
    Private sThang, sNam As String
    ''' <summary>
    ''' dbl_GiaTriNghiemThu holds the sum of the four cost boxes and becomes Cp_tong when saved.
    ''' </summary>
    Private dbl_GiaTriNghiemThu, dbl_GiaTriThucHienQuyetToan As Double
    Private cmd As New SqlCommand

    Public Sub New()
        InitializeComponent()
        ' Only RawMaterialCostEdit's EditValueChanged recomputes the total, so changes to the
        ' other three cost boxes reach TotalCostEdit at the next save.
        AddHandler Me.Load, AddressOf CostAllocationForm2_Load
        AddHandler RawMaterialCostEdit.KeyDown, AddressOf RawMaterialCostEdit_KeyDown
        AddHandler RawMaterialCostEdit.EditValueChanged, AddressOf RawMaterialCostEdit_EditValueChanged
        AddHandler RawMaterialCostEdit.Enter, AddressOf RawMaterialCostEdit_Enter
        AddHandler ContinueButton.Click, AddressOf ContinueButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler VoucherNameEdit.TextChanged, AddressOf VoucherNameEdit_TextChanged
        AddHandler VoucherNameEdit.Enter, AddressOf VoucherNameEdit_Enter
        AddHandler CostGridControl.KeyDown, AddressOf CostGridControl_KeyDown
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ProcessingCostEdit.KeyDown, AddressOf ProcessingCostEdit_KeyDown
        AddHandler MtcCostEdit.KeyDown, AddressOf MtcCostEdit_KeyDown
        AddHandler LaborCostEdit.KeyDown, AddressOf LaborCostEdit_KeyDown
        AddHandler TotalCostEdit.KeyDown, AddressOf TotalCostEdit_KeyDown
        AddHandler CategoryEdit.KeyDown, AddressOf CategoryEdit_KeyDown
        AddHandler VoucherDateEdit.KeyDown, AddressOf VoucherDateEdit_KeyDown
        AddHandler VoucherNumberEdit.KeyDown, AddressOf VoucherNumberEdit_KeyDown
        AddHandler VoucherMonthEdit.KeyDown, AddressOf VoucherMonthEdit_KeyDown
        AddHandler LoadDataButton.Click, AddressOf LoadDataButton_Click
        AddHandler VoucherCodeLookUp.KeyDown, AddressOf VoucherCodeLookUp_KeyDown
        AddHandler VoucherCodeLookUp.TextChanged, AddressOf VoucherCodeLookUp_TextChanged
        AddHandler VoucherCodeLookUp.EditValueChanged, AddressOf VoucherCodeLookUp_EditValueChanged
        AddHandler VoucherCodeLookUp.Enter, AddressOf VoucherCodeLookUp_Enter
    End Sub

    Private Sub CostAllocationForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        AccFill(VoucherCodeLookUp, SqlCostObjects)
        ' The combo index is zero-based, so month 3 of G.Von_bang_ngay selects index 2.
        ProcessingMonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        ' This first load sets sNam and sThang, which ShowFigures and SaveButton_Click rely on.
        LoadDataButton_Click(sender, e)
    End Sub

    ''' <summary>The month's work accepted, all projects.</summary>
    Private Sub LoadDataButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The year always comes from G.Von_bang_ngay, not from the combo. Math.Max turns an index
        ' of -1 (nothing selected) into month "01".
        sNam = G.Von_bang_ngay.Year.ToString() : sThang = (Math.Max(ProcessingMonthCombo.SelectedIndex, 0) + 1).ToString("00")
        VoucherMonthEdit.Text = sThang & "/" & sNam
        ' The default is the month's last day: first day, plus one month, minus one day, so month
        ' "02" of a leap year gives the 29th. A date already typed is kept across reloads.
        If VoucherDateEdit.Text = "" Then VoucherDateEdit.Text = AccDateText(New Date(CInt(sNam), CInt(sThang), 1).AddMonths(1).AddDays(-1))
        dtGrid = AccQuery("SELECT * FROM Gt_nghiem_thu WHERE Thang = @p0 ORDER BY Ma_dtgt, So_ct", {sNam & sThang})
        ' Each column spec is "field|caption".
        CatGrid(CostGridControl, dtGrid, "Ma_dtgt|Công trình", "So_ct|Số CT", "Ngay_ct|Ngày", "Hang_muc|Hạng mục", "Cp_nvl|NVL", "Cp_nc|Nhân công", "Cp_mtc|Máy TC", "Cp_sxc|SX chung", "Cp_tong|Tổng")
        ShowFigures()
    End Sub

    ''' <summary>The project's costs from January and the work in progress left at the month's end (PbWip).</summary>
    Private Sub ShowFigures()
        ' With no project chosen, or before the first load, the figure boxes keep their old
        ' values.
        If AccValue(VoucherCodeLookUp) = "" OrElse sThang = "" Then Return
        ' The range runs from month 1 to the current month, giving the cumulative figures.
        PbWipShow(PbWip(AccValue(VoucherCodeLookUp), 1, CInt(sThang)), "", CumulativeRawMaterialEdit, CumulativeLaborEdit, CumulativeMtcEdit, CumulativeProcessingEdit, CumulativeTotalEdit)
        ' A range of one month gives the current month alone. It is kept in dtWork and shown with
        ' the "Dd_" prefix in the WIP boxes.
        dtWork = PbWip(AccValue(VoucherCodeLookUp), CInt(sThang), CInt(sThang))
        PbWipShow(dtWork, "Dd_", WipRawMaterialEdit, WipLaborEdit, WipMtcEdit, WipProcessingEdit, WipTotalEdit)
    End Sub

    Private Sub VoucherCodeLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim t = AccQuery("SELECT Ten_dtgt FROM Dm_dtgt WHERE Ma_dtgt = @p0", {AccValue(VoucherCodeLookUp)})
        ' An unknown code gives an empty name rather than an error.
        VoucherNameEdit.Text = If(t.Rows.Count = 0, "", t.Rows(0)(0).ToString())
        ShowFigures()
    End Sub

    Private Sub VoucherCodeLookUp_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Clearing the name also resets the group caption through VoucherNameEdit_TextChanged.
        If VoucherCodeLookUp.Text = "" Then VoucherNameEdit.Text = ""
    End Sub

    Private Sub VoucherNameEdit_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        InputGroup.Text = "Giá thành nghiệm thu: " & VoucherNameEdit.Text
    End Sub

    Private Sub VoucherCodeLookUp_Enter(ByVal sender As Object, ByVal e As EventArgs)
        VoucherCodeLookUp.SelectAll()
    End Sub

    Private Sub VoucherNameEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        VoucherNameEdit.SelectAll()
    End Sub

    Private Sub RawMaterialCostEdit_Enter(ByVal sender As Object, ByVal e As EventArgs)
        RawMaterialCostEdit.SelectAll()
    End Sub

    Private Sub RawMaterialCostEdit_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Val returns 0 for empty or non-numeric text and stops at the first invalid character.
        ' Boxes "1500", "", "abc" and "200" sum to 1700, and "1,500" reads as 1.
        dbl_GiaTriNghiemThu = Val(RawMaterialCostEdit.Text) + Val(LaborCostEdit.Text) + Val(MtcCostEdit.Text) + Val(ProcessingCostEdit.Text)
        TotalCostEdit.Text = dbl_GiaTriNghiemThu.ToString()
    End Sub

    ''' <summary>Keeps the cost of the work accepted (in place of the same voucher's); refused without a project or a number.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim obj = AccValue(VoucherCodeLookUp), so = VoucherNumberEdit.Text.Trim(), d As Date
        If obj = "" OrElse so = "" Then MsgBox("Chưa chọn công trình hoặc số chứng từ.", MsgBoxStyle.Exclamation) : Return
        ' The total is recomputed so that Cp_tong matches the four boxes, even if only the labor,
        ' machinery or processing box changed.
        RawMaterialCostEdit_EditValueChanged(sender, e)
        ' The date must match dd/MM/yyyy exactly. Otherwise ok is False and Nothing is passed for
        ' Ngay_ct.
        Dim ok = Date.TryParseExact(VoucherDateEdit.Text.Trim(), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, d)
        ' The key is the same as in the grid's Delete handler, so a resave of a voucher number
        ' overwrites rather than duplicates.
        AccExec("DELETE FROM Gt_nghiem_thu WHERE Thang = @p0 AND Ma_dtgt = @p1 AND So_ct = @p2", sNam & sThang, obj, so)
        AccExec("INSERT INTO Gt_nghiem_thu (Thang, Ma_dtgt, So_ct, Ngay_ct, Hang_muc, Cp_nvl, Cp_nc, Cp_mtc, Cp_sxc, Cp_tong) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", sNam & sThang, obj, so,
                If(ok, CObj(d), Nothing), CategoryEdit.Text.Trim(), Val(RawMaterialCostEdit.Text), Val(LaborCostEdit.Text), Val(MtcCostEdit.Text), Val(ProcessingCostEdit.Text), dbl_GiaTriNghiemThu)
        ' The reload refreshes both the grid and the PbWip figures.
        LoadDataButton_Click(sender, e)
    End Sub

    Private Sub ContinueButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Project, month and date are kept, so the next voucher goes to the same project and
        ' month.
        For Each b In {VoucherNumberEdit, CategoryEdit, RawMaterialCostEdit, LaborCostEdit, MtcCostEdit, ProcessingCostEdit}
            b.Text = ""
        Next
        VoucherNumberEdit.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Delete removes the voucher under the cursor.</summary>
    Private Sub CostGridControl_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Dim r = CostGridView.GetFocusedDataRow()
        If e.KeyCode <> Keys.Delete OrElse r Is Nothing Then Return
        ' The row's own Thang is used, not the current sNam & sThang.
        AccExec("DELETE FROM Gt_nghiem_thu WHERE Thang = @p0 AND Ma_dtgt = @p1 AND So_ct = @p2", r("Thang"), r("Ma_dtgt"), r("So_ct"))
        LoadDataButton_Click(sender, e)
    End Sub

    Private Sub TotalCostEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Enter on the total moves straight to the save button.
        If e.KeyCode = Keys.Enter Then SaveButton.Focus()
    End Sub

    Private Sub RawMaterialCostEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The other edit boxes' KeyDown handlers below make the same AccEnterTab call.
        AccEnterTab(e)
    End Sub

    Private Sub ProcessingCostEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MtcCostEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub LaborCostEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CategoryEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherDateEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherNumberEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherMonthEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub VoucherCodeLookUp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The project lookup takes the same AccEnterTab handling as the edit boxes.
        AccEnterTab(e)
    End Sub
End Class
