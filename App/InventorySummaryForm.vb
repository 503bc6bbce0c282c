' Sets default stock account lists and the current month when the form loads, and picking a month
' passes the combo and both date boxes to AccSetMonth. On OK it joins the non-empty account lists,
' checks the period with BookPeriod, and hands the per-item rows from AccBalances, joined to dmvt
' for names, to AccReport.
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Public NotInheritable Class InventorySummaryForm
    Dim mKyhieu As String
    Dim mm As String
    Dim myear As String
    Dim sSQL As String
    Dim mgiatrihancuoi As String
    Dim mtungay As Date
    Dim mdenngay As Date
    Dim mthangtungay As Integer
    Dim mthangdenngay As Integer
    Dim mquytungay As Integer
    Dim mquydenngay As Integer
    Private cnLayThangQuy As SqlConnection

#Region "Constructor Methods"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ' No constructor wires these: the form's WithEvents controls do, through Handles.
    Private Sub InventorySummaryForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        MaterialStockText.Text = "152,153" : ProductStockText.Text = "155,156"
        ' SelectedIndex is zero-based, so month 3 selects index 2; the change raises
        ' SelectedIndexChanged, which fills the date boxes.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateText, ToDateText)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    ''' <summary>The items' opening stock, receipts, issues and closing stock (quantities and values) on the material and product stock accounts.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' Blank boxes are dropped so no stray comma remains: "152,153" and "" give "152,153".
        mKyhieu = String.Join(",", {MaterialStockText.Text.Trim(), ProductStockText.Text.Trim()}.Where(Function(x) x <> ""))
        If mKyhieu = "" Then MsgBox("Chưa chọn tài khoản.", MsgBoxStyle.Exclamation) : Return
        ' A False result stops here without a report.
        If Not BookPeriod(FromDateText, ToDateText, Nothing, mtungay, mdenngay, Nothing) Then Return
        ' Arguments are evaluated left to right, so StockCondition receives this list before
        ' AccBalances does.
        Dim a As New List(Of Object)
        AccReport("BẢNG TỔNG HỢP NHẬP XUẤT TỒN", AccPeriod(mtungay, mdenngay, Today, " - TK " & mKyhieu), AccBalances(mtungay, mdenngay, "s.ma_vt", "v.Ten_vt", " LEFT JOIN dmvt v ON v.Ma_vt = s.ma_vt", StockCondition(a, mKyhieu, ""), a, False), StockColumns)
    End Sub
End Class
