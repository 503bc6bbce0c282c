Imports System.Data.SqlClient
Imports System.Windows.Forms

Public NotInheritable Class AllocationForm8
    Dim Sqladapter As SqlDataAdapter
    Dim DtTableList As DataTable
    Dim Kt_Close As Boolean

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates these controls; attaching handlers
        ' earlier would dereference Nothing fields and throw.
        AddHandler Load, AddressOf rh_HamKhoiTao
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler Cmd_Xuly.Click, AddressOf Cmd_Xuly_Click
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
    End Sub
    Private Sub rh_HamKhoiTao(ByVal sender As Object, ByVal e As EventArgs)
        ' Months run 1 to 12 and the combo's indices 0 to 11, so month 3 selects index 2.
        MonthCombo.SelectedIndex = G.Von_bang_ngay.Month - 1
        ' Defaults are debit account 154 and the first allocation option, which Cmd_Xuly_Click
        ' reads as True.
        DebitAccountEdit.Text = "154" : AllocationOption.SelectedIndex = 0
    End Sub

    Private Sub ProgressBar_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus that lands on the progress bar is passed on to the run button, so tabbing never
        ' stops on the bar.
        Cmd_Xuly.Focus()
    End Sub

    Private Sub MonthCombo_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' The three KeyDown handlers all call AccEnterTab, so keys behave the same in each field.
        AccEnterTab(e)
    End Sub

    Private Sub DebitAccountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CreditAccountEdit_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        AccEnterTab(e)
    End Sub

    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    ''' <summary>Carries the month's balance of the credit account to the debit account, per costing object or per account.</summary>
    Private Sub Cmd_Xuly_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The fourth argument is True only for option index 0, the option selected at load, and
        ' the returned row count is shown in the label.
        InfoLabel.Text = "Đã kết chuyển: " & PbMonthTransfer(MonthCombo, DebitAccountEdit.Text, CreditAccountEdit.Text, AllocationOption.SelectedIndex = 0, ProgressBar) & " dòng"
    End Sub
End Class
