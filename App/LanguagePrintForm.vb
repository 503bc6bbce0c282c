' A print-options dialog for the general journal. On load it sets default choices and lets the
' shared period helpers fill the month and date editors, and the month combo keeps the date range
' in step. Print first checks the period, then passes both titles and the chosen language,
' currency and style to BookPrint.
Imports ADODB

Public NotInheritable Class LanguagePrintForm
    Inherits DevExpress.XtraEditors.XtraForm
    Dim cnn As Connection

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub LanguagePrintForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Defaults are the first currency option, the third language option and the first print
        ' style; PrintButton_Click passes these indexes on unchanged.
        CurrencyRadio.SelectedIndex = 0 : LanguageRadio.SelectedIndex = 2 : PrintStyleGroup.SelectedIndex = 0
        AccInitPeriod(MonthCombo, txt_tu_ngay, txt_den_ngay, PrintDateEdit)
    End Sub

    Private Sub MonthCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthCombo.SelectedIndexChanged
        AccSetMonth(MonthCombo, txt_tu_ngay, txt_den_ngay)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>Print: the general journal of the period, captioned in Vietnamese, English or both.</summary>
    Private Sub PrintButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintButton.Click
        Dim d1, d2, dp As Date
        ' If BookPeriod returns False, printing stops before anything is built; otherwise d1, d2
        ' and dp hold the period and print date.
        If Not BookPeriod(txt_tu_ngay, txt_den_ngay, PrintDateEdit, d1, d2, dp) Then Return
        ' Currency index 1 becomes a True flag, and an empty string and an empty list are passed
        ' where no condition or values are given.
        BookPrint("SỔ NHẬT KÝ CHUNG", "GENERAL JOURNAL", LanguageRadio.SelectedIndex, CurrencyRadio.SelectedIndex = 1, PrintStyleGroup.SelectedIndex, "", New List(Of Object), d1, d2, dp)
    End Sub
End Class
