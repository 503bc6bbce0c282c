Imports System.Data.SqlClient
Imports System.Data.SqlTypes
''' <summary>
''' The form only collects a period and one allocation choice per cost account, and hands the work
''' itself to PbRange.
''' </summary>
Public NotInheritable Class AllocationForm3
    Dim sCommand As SqlCommand
    Dim sConnect As SqlConnection
    Dim sDataAdapter As SqlDataAdapter
    Dim daTheplo As DataTable
    Dim daCPNV As DataTable
    Dim dmTK As DataTable
    Dim daCongTrinh As DataTable
    Dim myear As String

#Region "Constructor Methods"
    ''' <summary>
    ''' Designer controls exist only after InitializeComponent, so setup using them must follow it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region


    Private Sub AllocationForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Month runs 1 to 12 and the list is zero-based, so March selects index 2. Setting the
        ' index raises SelectedIndexChanged, which fills the date boxes and the period text.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MonthComboBox.SelectedIndexChanged
        AccSetMonth(MonthComboBox, FromDateText, ToDateText)
        ' Index 2 gives "03/" plus the year of G.Von_bang_ngay, so the year comes from that value,
        ' not from the date boxes.
        PeriodText.Text = (MonthComboBox.SelectedIndex + 1).ToString("00") & "/" & G.Von_bang_ngay.Year
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        Close()
    End Sub

    Private Sub HelpButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpButton.Click
        MsgBox("Chọn kỳ (tháng hoặc từ ngày đến ngày) và cách phân bổ của từng tài khoản chi phí, rồi bấm Thực hiện: chứng từ phân bổ cũ của kỳ được xoá và lập lại.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>Allocates 621, 622 and 627 of the period to the costing objects, each as its option group says.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        ' The indexes go in the order 621, 622, 627, matching the summary above, and the text
        ' PbRange returns becomes the progress label.
        ProgressTaskLabel.Text = PbRange(FromDateText, ToDateText, {Allocation621Option.SelectedIndex, Allocation622Option.SelectedIndex, Allocation627Option.SelectedIndex}, True, ProgressBar)
    End Sub
End Class
