' A dialog that picks a date range by month and, on OK, hands that range to PbRange along with the
' supplement type choice and the progress control, then shows any message PbRange returns. The
' load handler selects the month of G.Von_bang_ngay, which raises SelectedIndexChanged, so
' AccSetMonth updates both date edits before the user acts. All handlers are attached in the
' constructor.
Imports System.Data.SqlClient
Public NotInheritable Class SupplementDialog
    Dim ConCongTon As SqlConnection
    Dim CommandText As SqlCommand
    Dim DicCongTon As DataTable
#Region "Khai bao bien form"
    Dim File_already_backup As String
    Dim D_TuNgay As Date
    Dim D_DenNgay As Date
    Dim DBLinh As String
    Dim DBKho As String
#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Me.Load, AddressOf SupplementDialog_Load
        AddHandler MonthComboBox.SelectedIndexChanged, AddressOf MonthComboBox_SelectedIndexChanged
        AddHandler CancelButton.Click, AddressOf CancelButton_Click
        AddHandler OkButton.Click, AddressOf OkButton_Click
        AddHandler Prg.Enter, AddressOf Prg_Enter
    End Sub


    Private Sub SupplementDialog_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' SelectedIndex is zero-based, so month 7 selects index 6.
        MonthComboBox.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub

    Private Sub MonthComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        AccSetMonth(MonthComboBox, FromDateEdit, ToDateEdit)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub Prg_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Sends focus straight on to the OK button whenever the progress control is entered.
        OkButton.Focus()
    End Sub

    ''' <summary>Adds allocation vouchers for what the dates' costs still hold (or deletes the dates' allocation and makes it again).</summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The flag is True only when the group's second option is chosen.
        Dim s = PbRange(FromDateEdit, ToDateEdit, {0, 1, 1}, SupplementTypeGroup.SelectedIndex = 1, Prg)
        ' An empty result leaves the label's previous text in place.
        If s <> "" Then LabelControl1.Text = s
    End Sub
End Class
