' A form for choosing a month, a debit account and a credit account, then running PbMonthTransfer
' and showing the count it returns in the status label. The constructor attaches all seven event
' handlers in code. On load, the month and the first allocation option are preselected, and the
' debit account defaults to 154. Enter-key handling in the three inputs is left to AccEnterTab.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Public NotInheritable Class AllocationForm7
    Dim dataAdapter As SqlDataAdapter
    Dim dataTable As DataTable
    Dim isProcessing As Boolean
    Dim commandText As String
    Dim databaseName As String
    Dim monthValue As String
    Dim debitAccount As String
    Dim creditAccount As String
    Dim resultTable As DataTable
    Dim connection As SqlConnection
    Dim command As SqlCommand

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf AllocationForm7_Load
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthComboBox.KeyDown, AddressOf MonthComboBox_KeyDown
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler ProcessButton.Click, AddressOf ProcessButton_Click
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
    End Sub
    Private Sub AllocationForm7_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Month 1 to 12 maps to index 0 to 11, so the list must be in calendar order; a March date
        ' selects index 2.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
        DebitAccountEdit.Text = "154" : AllocationOptions.SelectedIndex = 0
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus landing on the progress bar moves straight to the process button.
        ProcessButton.Focus()
    End Sub

    Private Sub MonthComboBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub DebitAccountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CreditAccountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Carries the month's balance of the credit account to the debit account, per costing object or per account.</summary>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The controls themselves are passed, so the routine reads the month and drives the bar;
        ' the flag is True only for option 0.
        StatusLabel.Text = "Đã kết chuyển: " & PbMonthTransfer(MonthComboBox, DebitAccountEdit.Text, CreditAccountEdit.Text, AllocationOptions.SelectedIndex = 0, ProgressBar) & " dòng"
    End Sub
End Class
