' Reports revenue for a chosen period grouped by item, customer or customer group. Load fills the
' month list and selects the month of G.Von_bang_ngay. A month change passes through RevSetMonth
' into the start and end date editors. OkButton_Click reads those editors, passes them to RevGroup
' and shows the table through BookShow.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Public NotInheritable Class CategoryReportForm

#Region "Khai bao bien"
    Dim Conn As SqlConnection
    Dim Cnar As SqlCommand
#End Region

#Region "Mo form"
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf CategoryReportForm_FormClosed
        AddHandler Me.KeyDown, AddressOf CategoryReportForm_KeyDown
        AddHandler Me.Load, AddressOf CategoryReportForm_Load
        AddHandler MonthEditor.SelectionChanged, AddressOf MonthEditor_SelectionChanged
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
    End Sub
#End Region


    Private Sub CategoryReportForm_Load(ByVal sender As Object, ByVal e As EventArgs)
        MonthEditor.Items.AddRange(Enumerable.Range(1, 12).Cast(Of Object)().ToArray())
        MonthEditor.SelectedIndex = G.Von_bang_ngay.Month - 1
        CategoryOptions.CheckedIndex = 0
    End Sub

    Private Sub CategoryReportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        If Conn IsNot Nothing Then Conn.Dispose()
    End Sub

    Private Sub CategoryReportForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Key_F(Me, e)
    End Sub

    Private Sub MonthEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so the first item, index 0, gives month 1 and the last,
        ' index 11, gives month 12.
        RevSetMonth(MonthEditor.SelectedIndex + 1, StartDateEditor, EndDateEditor)
    End Sub

    Private Sub ProgressBar_Click(ByVal sender As Object, ByVal e As EventArgs)
        OkButton.Focus()
    End Sub

    ''' <summary>The revenue of the period by the category chosen: item, customer or customer group; the total shown.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' CheckedIndex is -1 when no option is checked, and Math.Max turns that into 0, the item
        ' grouping.
        Dim k = Math.Max(CategoryOptions.CheckedIndex, 0)
        ' The three arrays are parallel and indexed by k. For k = 2, the key and the name are both
        ' k.Nhom_Kh_char01 and the caption is Nhóm khách hàng.
        Dim key = {"s.ma_vt", "s.ma_kh", "k.Nhom_Kh_char01"}(k), name = {"v.Ten_vt", "k.ten_kh", "k.Nhom_Kh_char01"}(k), caption = {"Mặt hàng", "Khách hàng", "Nhóm khách hàng"}(k)
        Dim t = RevGroup(StartDateEditor.Value, EndDateEditor.Value, "", key, name, "", New List(Of Object))
        ' The total comes from the Doanh_thu column of the last row of the table that RevGroup
        ' returns.
        ValueLabel.Text = "Doanh thu: " & CDec(t.Rows(t.Rows.Count - 1)("Doanh_thu")).ToString("#,##0")
        BookShow("DOANH THU THEO " & caption.ToUpper(), AccPeriod(StartDateEditor.Value, EndDateEditor.Value, Today), t, RevColumns(caption), False)
        ProgressBar.Value = ProgressBar.Maximum
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
