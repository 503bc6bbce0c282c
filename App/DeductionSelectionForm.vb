' Lets the user choose, for the unit in use, which cost items, revenue accounts and cost accounts
' are deducted, and whether the company's costs are deducted. On load, four settings are read
' under keys that end with the unit code. Each text box holds a comma-separated list of codes,
' which Codes splits and trims. The load buttons fill a box from its catalog. Save checks every
' code against its catalog before it writes the four settings back under the same keys, and then
' closes the form.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export.Pdf
Imports DevExpress.XtraPrintingLinks

Public NotInheritable Class DeductionSelectionForm

    ''' <summary>
    ''' Set on load from G.Dvsd; Key appends it to every setting name, so each unit keeps its own
    ''' deductions.
    ''' </summary>
    Private MA_DVIQLY As String
    Private MA_DUAN_UNG As String

    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf DeductionSelectionForm_Load
        AddHandler TextCostDeduction.TextChanged, AddressOf TextCostDeduction_TextChanged
        AddHandler TextCostDeduction.Enter, AddressOf TextCostDeduction_Enter
        AddHandler ButtonSave.Click, AddressOf ButtonSave_Click
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
        AddHandler ButtonLoadCostDeductions.Click, AddressOf ButtonLoadCostDeductions_Click
        AddHandler TextRevenueDeduction.TextChanged, AddressOf TextRevenueDeduction_TextChanged
        AddHandler TextRevenueDeduction.Enter, AddressOf TextRevenueDeduction_Enter
        AddHandler ButtonLoadRevenueDeductions.Click, AddressOf ButtonLoadRevenueDeductions_Click
        AddHandler ButtonPickCostAccount.Click, AddressOf ButtonPickCostAccount_Click
    End Sub

    ''' <summary>The name of a setting (HT_ThietLap) of the unit in use.</summary>
    Private Function Key(ByVal name As String) As String
        ' For example, name GIAM_TRU_CHI_PHI with unit 01 gives GIAM_TRU_CHI_PHI_01, and an empty
        ' unit gives the bare name. In VB, Nothing also compares equal to "", so an unset unit
        ' gives the bare name too.
        Return name & If(MA_DVIQLY = "", "", "_" & MA_DVIQLY)
    End Function

    ''' <summary>The deductions set for the unit in use.</summary>
    Private Sub DeductionSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        MA_DVIQLY = G.Dvsd
        TextCostDeduction.Text = FGetSetting(SqlConn, Key("GIAM_TRU_CHI_PHI"))
        TextRevenueDeduction.Text = FGetSetting(SqlConn, Key("GIAM_TRU_DOANH_THU"))
        TextCostAccountDeduction.Text = FGetSetting(SqlConn, Key("GIAM_TRU_TK_CHI_PHI"))
        ' The box is ticked only when the stored value is exactly "1". Any other value leaves it
        ' unticked.
        CheckCompanyCost.Checked = FGetSetting(SqlConn, Key("GIAM_TRU_CP_CONG_TY")) = "1"
    End Sub

    Private Shared Function Codes(ByVal box As Control) As String()
        ' Splits on commas, trims each part and drops blank entries. For example, " A, ,B ," gives
        ' {"A","B"}, and empty text gives no codes. Duplicates are kept.
        Return box.Text.Split(","c).Select(Function(c) c.Trim()).Where(Function(c) c <> "").ToArray()
    End Function

    ''' <summary>The number of cost items chosen shows under them.</summary>
    Private Sub TextCostDeduction_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Counts codes after Codes drops blanks, so "A,,B" shows 2.
        LabelCostAmount.Text = Codes(TextCostDeduction).Length & " khoản mục"
    End Sub

    Private Sub TextRevenueDeduction_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' The label turns gray when the revenue list holds no codes.
        LabelRevenueCode.ForeColor = If(Codes(TextRevenueDeduction).Length = 0, Color.Gray, SystemColors.ControlText)
    End Sub

    Private Sub TextCostDeduction_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Selecting the whole list on entry lets typing replace it.
        TextCostDeduction.SelectAll()
    End Sub

    Private Sub TextRevenueDeduction_Enter(ByVal sender As Object, ByVal e As EventArgs)
        TextRevenueDeduction.SelectAll()
    End Sub

    ''' <summary>Every cost item of the catalog (Khoan_muc_cp).</summary>
    Private Sub ButtonLoadCostDeductions_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Replaces the box text rather than adding to it. Setting Text fires TextChanged, so the
        ' count label updates.
        TextCostDeduction.Text = String.Join(",", AccQuery("SELECT Ma_kmcp FROM Khoan_muc_cp ORDER BY Ma_kmcp", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    ''' <summary>Every account of the revenue deductions (521 and under it).</summary>
    Private Sub ButtonLoadRevenueDeductions_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' LIKE '521%' is a prefix match, so it picks 521 and every account code that starts with
        ' it.
        TextRevenueDeduction.Text = String.Join(",", AccQuery("SELECT Tk FROM dmtk WHERE Tk LIKE '521%' ORDER BY Tk", {}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
    End Sub

    ''' <summary>The account chosen in the account lookup is added to the cost accounts.</summary>
    Private Sub ButtonPickCostAccount_Click(ByVal sender As Object, ByVal e As EventArgs)
        AccChoose(TextCostAccountDeduction)
    End Sub

    ''' <summary>Writes the deductions as the unit's settings; a cost item or account not in its catalog is refused.</summary>
    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Cost items are checked against Khoan_muc_cp, and revenue and cost-account codes against
        ' dmtk. FirstOrDefault stops at the first unknown code, so no further lookups run, and it
        ' gives Nothing when every code is found.
        Dim unknown = Codes(TextCostDeduction).Where(Function(c) Not CatHas("Khoan_muc_cp", "Ma_kmcp = @p0", c)).
            Concat(Codes(TextRevenueDeduction).Concat(Codes(TextCostAccountDeduction)).Where(Function(c) Not CatHas("dmtk", "Tk = @p0", c))).FirstOrDefault()
        ' Returning here, before the loop, means no setting is written when any code is refused.
        If unknown IsNot Nothing Then CatRefuse("Mã " & unknown & " không có trong danh mục.") : Return
        ' The lists are saved in the form Codes gives, so " A , B" is stored as "A,B". The check
        ' box is stored as "1" or "0", which matches the test in Load.
        For Each s In {({"GIAM_TRU_CHI_PHI", String.Join(",", Codes(TextCostDeduction))}), ({"GIAM_TRU_DOANH_THU", String.Join(",", Codes(TextRevenueDeduction))}),
                       ({"GIAM_TRU_TK_CHI_PHI", String.Join(",", Codes(TextCostAccountDeduction))}), ({"GIAM_TRU_CP_CONG_TY", If(CheckCompanyCost.Checked, "1", "0")})}
            CatWrite("HT_ThietLap", 1, {"Ma_Thiet_Lap", "Gia_Tri"}, {Key(s(0)), s(1)})
        Next
        ' The form closes only after all four settings have been written.
        Close()
    End Sub

    Private Sub ButtonExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
