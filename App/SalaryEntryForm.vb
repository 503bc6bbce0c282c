Public Class SalaryEntryForm
    Dim Madm As String
    Dim Tendm As String
    Dim Soct As String
    Dim DvtNhoNhat As String
    Dim DvtSoNhat As String
    Dim SudungDvt As Integer

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before any control is
    ''' used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SalaryEntryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        NextEmployee()
    End Sub

    ''' <summary>The next employee who has no seasonal line (TV) in the working month: Madm, Tendm.</summary>
    Private Sub NextEmployee()
        Dim t = AccQuery("SELECT Ma_nv, Ho_va_Ten FROM dmnv n WHERE NOT EXISTS (SELECT * FROM Bang_luong l WHERE l.Ma_nv = n.Ma_nv AND l.Loai_luong = 'TV' AND l.Nam = @p0 AND l.Thang = @p1) ORDER BY Ma_nv", {G.Von_bang_ngay.Year, G.Von_bang_ngay.Month})
        Madm = If(t.Rows.Count = 0, "", CStr(t.Rows(0)(0)))
        Tendm = If(t.Rows.Count = 0, "", t.Rows(0)(1).ToString())
        txtMadm.Text = Madm : _txtTendm.Text = Tendm
        UltraLabel2.Text = If(Madm = "", "Đã nhập lương tháng " & G.Von_bang_ngay.Month & " cho mọi nhân viên.", "Còn " & t.Rows.Count & " nhân viên chưa có lương tháng " & G.Von_bang_ngay.Month & ".")
        _txt_Luong.Value = 0 : _txt_Luong_1.Value = 0 : Txt_SuDungDVT.Value = 0
        _txt_Luong.Focus()
    End Sub

    ''' <summary>Thành tiền = đơn giá ngày x số ngày công + phụ cấp.</summary>
    Private Sub Amount_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _txt_Luong.ValueChanged, _txt_Luong_1.ValueChanged, Txt_SuDungDVT.ValueChanged
        _txt_Luong_2.Value = CDec(_txt_Luong.Value) * CDec(_txt_Luong_1.Value) + CDec(Txt_SuDungDVT.Value)
    End Sub

    Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _txt_Luong.KeyDown, _txt_Luong_1.KeyDown, Txt_SuDungDVT.KeyDown
        AccEnterTab(e)
    End Sub

    ''' <summary>Writes the employee's line (rate, days, amount) and goes on to the next one; no days worked is refused.</summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdOK.Click
        If Madm = "" Then Return
        If CDec(_txt_Luong_1.Value) <= 0 Then
            MsgBox("Chưa nhập số ngày công.", MsgBoxStyle.Exclamation)
            _txt_Luong_1.Focus()
            Return
        End If
        PayrollSave("TV", Madm, _txt_Luong.Value, _txt_Luong_1.Value, _txt_Luong_2.Value)
        NextEmployee()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        Close()
    End Sub
End Class
