Imports System.Data.SqlClient

''' <summary>
''' Prints a balance report for a chosen period, grouped by partner or partner group and by account
''' or leading account characters. On load, the form fills five lookups, sets the option defaults
''' and the period fields, and raises luc_load only while it does this. The option handlers decide
''' which of the single-account lookup and the account-list box can be edited. PrintButton_Click
''' checks the period with BookPeriod. It then builds a WHERE fragment and a parameter list through
''' AccCondition and AccPartnerCondition, and passes both with a grouping expression to AccBalances.
''' AccReport prints the result, and FormClosed disposes Cnn if it was ever set.
''' </summary>
Public NotInheritable Class AccountPrintForm5

      ''' <summary>
      ''' These fields are shared by every handler and live as long as the form, so a value set in
      ''' one event is still there in the next.
      ''' </summary>
      Dim Cnn As SqlConnection
      Dim Cm As SqlCommand
      Dim Sql As String
      Dim Sql1 As String
      Dim SqlIn As String
      Dim Sql_Where As String
      Dim Sql_String As String
      Dim Sql_Key As String
      Dim Groups As String
      Dim Groups_id As String
      Dim Sub_Groups As String
      Dim DbName As String
      ''' <summary>
      ''' D_NgayCT, T_NgayCT and D_NgayCT1 go to BookPeriod and are then read by AccBalances and
      ''' AccPeriod, so they carry the checked period from the check to the report.
      ''' </summary>
      Dim D_NgayCT As Date
      Dim T_NgayCT As Date
      Dim D_NgayCT1 As Date
      Dim sDbName As String
      Dim Ty_Gia As String
      Dim S_Ma_Dtpn As String
      Dim S_Ma_Tiep_Thi As String
      Dim s_manhom1 As String
      Dim Alert_Search As String
      Dim dsTaiKhoan As String
      Dim s_sdchitiet_view As String
      Dim s_TruCkVaoPsNo As String
      Dim s_InCacTaiKhoanCon As String
      Dim s_InCacTkcuoinam As String
      Dim s_Ma_Nhom_Dtpn As String
      Dim s_manhom As String
      Dim s_kieu_nhom As String
      Dim i_So_So_Du As Integer
      Dim luc_load As Boolean
      Dim bGheptaikhoan As Boolean
      Dim bInChitietTknd As Boolean

      ''' <summary>
      ''' Handlers are attached here rather than through Handles clauses, so adding a Handles
      ''' clause for any of these events would make its handler run twice.
      ''' </summary>
      Public Sub New()
          InitializeComponent()
          ' This must stay after InitializeComponent, which creates the controls; AddHandler on
          ' a control that is still Nothing throws.
          AddHandler Me.FormClosed, AddressOf AccountPrintForm5_FormClosed
          AddHandler Me.Load, AddressOf AccountPrintForm5_Load
          AddHandler NgayInText.KeyDown, AddressOf NgayInText_KeyDown
          AddHandler DenNgayText.KeyDown, AddressOf DenNgayText_KeyDown
          AddHandler MonthCombo.SelectedIndexChanged, AddressOf MonthCombo_SelectedIndexChanged
          AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
          AddHandler TuNgayText.KeyDown, AddressOf TuNgayText_KeyDown
          AddHandler ExitButton.Click, AddressOf ExitButton_Click
          AddHandler PrintButton.Click, AddressOf PrintButton_Click
          AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
          AddHandler ChooseAccountsButton.Click, AddressOf ChooseAccountsButton_Click
          AddHandler InCatkConOption.CheckedChanged, AddressOf InCatkConOption_CheckedChanged
          AddHandler IntatcatkcnOption.CheckedChanged, AddressOf IntatcatkcnOption_CheckedChanged
          AddHandler IntheoDstkOption.CheckedChanged, AddressOf IntheoDstkOption_CheckedChanged
      End Sub
    Private Sub AccountPrintForm5_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' luc_load is True only between this line and the reset at the end of Load, while the
        ' defaults below are being set.
        luc_load = True
        AccFill(MatkLookup, SqlAccounts) : AccFill(MadtpnLookup, SqlPartners) : AccFill(ManhomLookup, SqlPartnerGroups)
        AccFill(Manhom1Lookup, SqlPartnerGroups1) : AccFill(MaTiepThiLookup, SqlMarketing)
        LoaiTienOptions.SelectedIndex = 0 : NgonNguOptions.SelectedIndex = 0 : MauInOptions.SelectedIndex = 0
        InCatkConOption.Checked = True
        ' The handler is called directly because CheckedChanged only fires on a change, and the
        ' two account inputs still need their starting Enabled state.
        IntheoDstkOption_CheckedChanged(sender, e)
        AccInitPeriod(MonthCombo, TuNgayText, DenNgayText, NgayInText)
        luc_load = False
    End Sub

    Private Sub AccountPrintForm5_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' Cnn stays Nothing unless something assigned it, so the guard avoids a
        ' NullReferenceException on close.
        If Cnn IsNot Nothing Then Cnn.Dispose()
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthCombo, TuNgayText, DenNgayText)
    End Sub

    ''' <summary>
    ''' All four date and month fields pass their key to AccEnterTab, so they react to keys in the
    ''' same way.
    ''' </summary>
    Private Sub NgayInText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DenNgayText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub TuNgayText_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress bar is sent on to PrintButton.
        PrintButton.Focus()
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub ChooseAccountsButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(DsTaiKhoanInText)
        ' An empty list after choosing unchecks the list option, so an empty list is never used as
        ' a filter.
        IntheoDstkOption.Checked = DsTaiKhoanInText.Text <> ""
    End Sub

    Private Sub IntheoDstkOption_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The lookup is editable only when neither option is checked, and the list only when the
        ' list option is checked and the all-accounts option is not; with all accounts checked,
        ' both are disabled.
        MatkLookup.Enabled = Not IntheoDstkOption.Checked AndAlso Not IntatcatkcnOption.Checked
        DsTaiKhoanInText.Enabled = IntheoDstkOption.Checked AndAlso Not IntatcatkcnOption.Checked
    End Sub

    Private Sub IntatcatkcnOption_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        IntheoDstkOption.Enabled = Not IntatcatkcnOption.Checked
        ' Changing Enabled does not raise CheckedChanged, so the handler is rerun to update the
        ' two account inputs.
        IntheoDstkOption_CheckedChanged(sender, e)
    End Sub

    Private Sub InCatkConOption_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        LblDstkIn.Text = If(InCatkConOption.Checked, "TK in (cả TK con)", "Tài khoản in")
    End Sub

    ''' <summary>Print: balances by partner (or partner group), per account, or per the account's first characters (Gộp tài khoản).</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Not BookPeriod(TuNgayText, DenNgayText, NgayInText, D_NgayCT, T_NgayCT, D_NgayCT1) Then Return
        ' The list gathers the parameter values that both condition builders add, so they stay in
        ' step with the WHERE text handed to AccBalances.
        Dim a As New List(Of Object)
        Sql_Where = ""
        If Not IntatcatkcnOption.Checked Then
            Sql_Where = AccCondition("s.Tk", AccValue(MatkLookup), DsTaiKhoanInText.Text, IntheoDstkOption.Checked, InCatkConOption.Checked, a)
            ' An empty fragment means neither a single account nor a list was given.
            If Sql_Where = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        End If
        Sql_Where &= AccPartnerCondition(a, AccValue(ManhomLookup), AccValue(MadtpnLookup), NhomMadtpnText.Text.Trim(), AccValue(Manhom1Lookup), AccValue(MaTiepThiLookup))
        bGheptaikhoan = BtGopText.Text.Trim() <> ""
        Groups = If(MauInOptions.SelectedIndex = 1, "d.Ma_nhom", "s.Ma_dtpn")
        ' When BtGopText is "3", this gives LEFT(s.Tk, 3). Text whose Val is 0, such as "x", gives
        ' "", which groups by partner alone. Blank text keeps s.Tk.
        Groups_id = If(bGheptaikhoan, If(Val(BtGopText.Text) > 0, "LEFT(s.Tk, " & CInt(Val(BtGopText.Text)) & ")", ""), "s.Tk")
        ' With MauInOptions at 0 and "3" in BtGopText, Groups becomes s.Ma_dtpn + ' / ' +
        ' LEFT(s.Tk, 3).
        If Groups_id <> "" Then Groups &= " + ' / ' + " & Groups_id
        ' The label column follows the same choice as the grouping: group code for MauInOptions 1,
        ' partner name otherwise.
        Dim t = AccBalances(D_NgayCT, T_NgayCT, Groups, If(MauInOptions.SelectedIndex = 1, "d.Ma_nhom", "d.Ten_dtpn"), " LEFT JOIN dmdtpn d ON d.Ma_dtpn = s.Ma_dtpn", Sql_Where, a, LoaiTienOptions.SelectedIndex = 1, TruCkVaoPsNoOption.Checked)
        AccReport(If(NgonNguOptions.SelectedIndex = 1, "TRIAL BALANCE OF PARTNERS", "BẢNG CÂN ĐỐI PHÁT SINH CÔNG NỢ"), AccPeriod(D_NgayCT, T_NgayCT, D_NgayCT1), t, BalanceColumns)
    End Sub
End Class
