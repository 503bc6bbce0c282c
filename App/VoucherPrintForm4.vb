' Prints a cost ledger for one account over a chosen period: the account's cost book, or
' per-project balances when the project box is ticked. Load fills the account lookup and the
' default period. The run button validates the dates, builds the report through CostBook or
' through AccBalances with BookShow, and then applies the landscape choice.
Imports System.Windows.Forms.DataGridViewComboBoxColumn
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports System.Math
Imports DevExpress.XtraPrinting

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Public NotInheritable Class VoucherPrintForm4

    Dim mConnect As SqlConnection
    Dim myCommand As SqlCommand

    Private Sub VoucherPrintForm4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccFill(MatkLookUp, SqlAccounts)
        AccInitPeriod(MonthCombo, txt_tu_ngay, txt_den_ngay, PrintDateEdit)
        ' Only the two recognised language codes set the option; any other code leaves its
        ' existing value.
        If gNgonNgu = "VI-TNAM" Then
            LanguageOption.EditValue = 0
        ElseIf gNgonNgu = "II-LAOS" Then
            LanguageOption.EditValue = 1
        End If
        MonthCombo.Text = ""
        CurrencyOption.EditValue = 0
        ColorOption.EditValue = 0
        LandscapeOption.EditValue = 0
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, txt_tu_ngay, txt_den_ngay)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the cost book of the account (with its sub-accounts), or one line per project (ma_vv) when asked; in the language, currency, colour and paper chosen.</summary>
    Private Sub RunButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RunButton.Click
        Dim d1, d2, printed As Date
        ' When validation fails, no report is built.
        If Not BookPeriod(txt_tu_ngay, txt_den_ngay, PrintDateEdit, d1, d2, printed) Then Return
        ' nt is True only for CurrencyOption value 1; BookText picks the Vietnamese or English
        ' title by language index.
        Dim tk = AccValue(MatkLookUp), nt = CInt(CurrencyOption.EditValue) = 1, title = BookText("SỔ CHI PHÍ", "COST LEDGER", CInt(LanguageOption.EditValue))
        Dim rpt As DevExpress.XtraReports.UI.XtraReport
        If ProjectCheck.Checked Then
            ' BookAccount gates only the project path; the cost-book path passes tk without this
            ' check.
            If Not BookAccount(tk) Then Return
            ' AccArg adds tk & "%" to the argument list a, and its returned text completes the
            ' LIKE filter, so the account and every code starting with it match; for example, tk
            ' 621 also takes 6211.
            Dim a As New List(Of Object), w = " AND s.Tk LIKE " & AccArg(a, tk & "%")
            ' Balances are grouped and labelled by the project code s.ma_vv, and " - TK " plus the
            ' account code is appended to the period heading.
            rpt = BookShow(title, AccPeriod(d1, d2, printed, " - TK " & tk), AccBalances(d1, d2, "s.ma_vv", "s.ma_vv", "", w, a, nt), BalanceColumns, CInt(ColorOption.EditValue) = 1)
        Else
            rpt = CostBook(title, d1, d2, printed, tk, "", False, "", 0, nt, CInt(ColorOption.EditValue) = 1)
        End If
        ' The landscape option can only turn landscape on, so a report that is already landscape
        ' stays landscape, and a Nothing report is skipped.
        If rpt IsNot Nothing Then rpt.Landscape = rpt.Landscape OrElse CInt(LandscapeOption.EditValue) = 1
        ProgressBar.Position = ProgressBar.Properties.Maximum
    End Sub
End Class
