' A dialog for entering one employee's seasonal (TV) salary line for the working month in
' G.Von_bang_ngay. On load it fills the employee combo from dmnv. Pressing Enter in the combo
' looks the employee up and loads that month's existing base salary and coefficient, if there is a
' line. Changing either value recomputes the salary as their product, which then refreshes the
' monthly label. OK saves through PayrollSave only when the last looked-up code matches the combo,
' so Enter must come before saving.
Imports DevExpress.XtraEditors


Public NotInheritable Class SalaryDetailForm
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.KeyDown, AddressOf SalaryDetailForm_KeyDown
        AddHandler Me.Load, AddressOf SalaryDetailForm_Load
        AddHandler CtuUnitCombo.KeyDown, AddressOf CtuUnitCombo_KeyDown
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler SecondaryButton.Click, AddressOf SecondaryButton_Click
        AddHandler SalaryCtuEditor.KeyDown, AddressOf SalaryCtuEditor_KeyDown
        AddHandler SalaryCtuEditor.ValueChanged, AddressOf SalaryCtuEditor_ValueChanged
        AddHandler txt_hsqd.KeyDown, AddressOf txt_hsqd_KeyDown
        AddHandler txt_hsqd.ValueChanged, AddressOf txt_hsqd_ValueChanged
        AddHandler SalaryEditor.KeyDown, AddressOf SalaryEditor_KeyDown
        AddHandler SalaryEditor.ValueChanged, AddressOf SalaryEditor_ValueChanged
    End Sub

    ' Lên dự toán:
    Private m_donvi As String
    Private m_Chuc_danh As String
    Private m_kyhieu As String
    Private m_ID_CD As String
    Private m_ma_CV As String
    Private m_SoLuong_quyet_dinh As Integer
    Private m_soluong_quy_trinh As Integer



    ''' <summary>The employees to choose from; lines go to the seasonal payroll (TV) of the working month.</summary>
    Private Sub SalaryDetailForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        CaptionLabel.Text = "CHI TIẾT LƯƠNG THỜI VỤ THÁNG " & G.Von_bang_ngay.Month & "/" & G.Von_bang_ngay.Year
        CtuUnitCombo.Properties.Items.AddRange(AccQuery("SELECT Ma_nv FROM dmnv ORDER BY Ma_nv", {}).Rows.Cast(Of DataRow)().Select(Function(r) r(0)).ToArray())
    End Sub

    Private Sub SalaryDetailForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    ''' <summary>Enter on the employee shows his name, department and the month's line, if any.</summary>
    Private Sub CtuUnitCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode <> Keys.Enter Then Return
        Dim code = AccValue(CtuUnitCombo)
        ' The LEFT JOIN keeps the employee row even when he has no TV line for that year and
        ' month, so Luong_ctu and He_so then come back as DBNull; @p0, @p1 and @p2 take the
        ' array's values in order.
        Dim nv = AccQuery("SELECT n.Ma_nv, n.Ho_va_Ten, n.Ma_bp, l.Luong_ctu, l.He_so, l.Luong FROM dmnv n LEFT JOIN Bang_luong l ON l.Ma_nv = n.Ma_nv AND l.Loai_luong = 'TV' AND l.Nam = @p1 AND l.Thang = @p2 WHERE n.Ma_nv = @p0", {code, G.Von_bang_ngay.Year, G.Von_bang_ngay.Month})
        ' Labels are cleared first so an unknown code leaves CodeLabel empty, and OkButton_Click
        ' then refuses it.
        CodeLabel.Text = "" : NameLabel.Text = "" : UnitLabel.Text = ""
        If nv.Rows.Count > 0 Then
            Dim r = nv.Rows(0)
            CodeLabel.Text = CStr(r("Ma_nv")) : NameLabel.Text = r("Ho_va_Ten").ToString() : UnitLabel.Text = r("Ma_bp").ToString()
            ' A missing line defaults to base 0 and coefficient 1, giving salary 0; if no employee
            ' matches, the editors keep their previous values.
            SalaryCtuEditor.Value = If(IsDBNull(r("Luong_ctu")), 0D, r("Luong_ctu"))
            txt_hsqd.Value = If(IsDBNull(r("He_so")), 1D, r("He_so"))
        End If
        ' Focus moves on after every Enter, whether or not the employee was found.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub SalaryCtuEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub txt_hsqd_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub SalaryEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    ''' <summary>Salary = base salary x coefficient.</summary>
    Private Sub SalaryCtuEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Setting SalaryEditor raises SalaryEditor_ValueChanged, which updates FourthLabel; for
        ' example, 5,000,000 x 1.2 gives 6,000,000, shown as "Lương tháng: 6,000,000".
        SalaryEditor.Value = CDec(SalaryCtuEditor.Value) * CDec(txt_hsqd.Value)
    End Sub

    Private Sub txt_hsqd_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        SalaryEditor.Value = CDec(SalaryCtuEditor.Value) * CDec(txt_hsqd.Value)
    End Sub

    Private Sub SalaryEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        FourthLabel.Text = "Lương tháng: " & Format(CDec(SalaryEditor.Value), "#,##0")
    End Sub

    ''' <summary>Writes the employee's line of the month (replacing the one there); an employee not in the list is refused.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' CodeLabel holds the last code found by Enter, so a code typed or changed after the
        ' lookup fails this comparison.
        If AccValue(CtuUnitCombo) = "" OrElse CodeLabel.Text <> AccValue(CtuUnitCombo) Then
            MsgBox("Chọn nhân viên trong danh sách (Enter để xem).", MsgBoxStyle.Exclamation)
            CtuUnitCombo.Focus()
            Return
        End If
        PayrollSave("TV", CodeLabel.Text, SalaryCtuEditor.Value, txt_hsqd.Value, SalaryEditor.Value)
        ' The form stays open with focus back on the combo, ready for the next employee.
        CtuUnitCombo.Focus()
    End Sub

    Private Sub SecondaryButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
