Imports System.Data.SqlClient
Imports Infragistics
Imports DevExpress.XtraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinProgressBar
Imports DevExpress.XtraGrid.Views.Grid
Imports ADODB
Imports Infragistics.Win

Public Class PeriodSelectionForm

    ''' <summary>
    ''' Both AddHandler calls must follow InitializeComponent, because the two buttons are Nothing
    ''' until it runs.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
    End Sub


    ''' <summary>Months and the years around the working one; the working period chosen.</summary>
    Private Sub PeriodSelectionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        MonthCombo.Items.AddRange(Enumerable.Range(1, 12).Select(Function(m) New ValueListItem(m, CStr(m))).ToArray())
        NameCombo.Items.AddRange(Enumerable.Range(G.Von_bang_ngay.Year - 5, 7).Select(Function(y) New ValueListItem(y, CStr(y))).ToArray())
        MonthCombo.Value = G.Von_bang_ngay.Month
        NameCombo.Value = G.Von_bang_ngay.Year
    End Sub

    ''' <summary>The session's working date becomes the last day of the month chosen; the main window shows the period.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MonthCombo.Value Is Nothing OrElse NameCombo.Value Is Nothing Then MsgBox("Chưa chọn tháng, năm.", MsgBoxStyle.Exclamation) : Return
        G.Von_bang_ngay = New Date(CInt(NameCombo.Value), CInt(MonthCombo.Value), 1).AddMonths(1).AddDays(-1)
        If f_L_Menu.Visible Then f_L_Menu.ShowSession()
        Close()
    End Sub

    Private Sub Cmd_Thoat_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub
End Class
