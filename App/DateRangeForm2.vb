' Lets the user pick a month, which fills a from/to date pair, and on OK passes that range with
' the Prg control to PbRange, showing any non-empty text it returns.
Imports VBoxClass
Imports VBoxClass.Class_Common
Imports VBoxClass.Ham_Dung_Chung
Imports CDTD.ClassProcedure
Imports CDTD.ClassQueryString
Imports System.Data.SqlClient

Public Class DateRangeForm2
    Dim Cnn As SqlConnection
    Dim Cmd As SqlCommand
    Dim Drd As DataTable

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent, because the controls they
        ' reference must already exist.
        AddHandler MyBase.Load, AddressOf DateRangeForm2_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub

    Private Sub DateRangeForm2_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Maps month 1–12 to combo index 0–11 (March gives index 2); a changed index raises
        ' SelectedIndexChanged, which fills the date fields on open.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateTextEdit, ToDateTextEdit)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Focus landing on Prg is passed on to OkButton.
        OkButton.Focus()
    End Sub

    ''' <summary>Processes the dates chosen: 621 carried per costing object, 622 and 627 allocated by 621.</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim s = PbRange(FromDateTextEdit, ToDateTextEdit, {0, 1, 1}, True, Prg)
        ' An empty result leaves the label's existing text unchanged.
        If s <> "" Then LabelControl1.Text = s
    End Sub
End Class
