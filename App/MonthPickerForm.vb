Imports System.Data.SqlClient

Public NotInheritable Class MonthPickerForm
    Dim Conn As SqlConnection

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
        ' Wired here, not by Handles; a Handles clause too would run each handler twice.
        AddHandler FormClosed, AddressOf MonthPickerForm_FormClosed
        AddHandler Load, AddressOf MonthPickerForm_Load
        AddHandler CmdOK.Click, AddressOf CmdOK_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler Prg.TextChanged, AddressOf Prg_TextChanged
    End Sub


    ''' <summary>Months 1 to 12, the working month chosen; the voucher codes of the catalog (dmct).</summary>
    Private Sub MonthPickerForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        taoketnoi(Conn)
        Load_Cbo_Thang(TxtThang)
        TxtThang.SelectedIndex = G.Von_bang_ngay.Month - 1
        Load_Combo(CboMaCT, "ma_ct", "ten_ct", "dmct")
    End Sub

    Private Sub MonthPickerForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    ''' <summary>
    ''' The chosen month goes back to the caller in Tag, the voucher code in CboMaCT.SelectedValue, with
    ''' DialogResult OK; a catalog that holds codes needs one chosen.
    ''' </summary>
    Private Sub CmdOK_Click(ByVal sender As Object, ByVal e As EventArgs)
        If CboMaCT.Items.Count > 0 AndAlso CboMaCT.SelectedIndex < 0 Then
            MsgBox("Chưa chọn mã chứng từ.", MsgBoxStyle.Exclamation, Text)
            CboMaCT.Focus()
            Return
        End If
        Tag = CInt(TxtThang.SelectedItem)
        DialogResult = DialogResult.OK
    End Sub

    Private Sub CmdThoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>The caller's progress text shows at once.</summary>
    Private Sub Prg_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Prg.Refresh()
    End Sub
End Class
