Public NotInheritable Class MonthEndReportForm

    Inherits System.Windows.Forms.Form

    Dim cnCSDL As SqlClient.SqlConnection
    Dim cmdDatabase As SqlClient.SqlCommand

#Region " BIEN CUC BO"

#End Region

    ''' <summary>
    ''' Events are wired here rather than with Handles, so attaching them again anywhere else would
    ''' run each handler twice.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler ProgressBar.Click, AddressOf ProgressBar_Click
        AddHandler MonthComboEditor.TextChanged, AddressOf MonthComboEditor_TextChanged
        AddHandler ButtonProcess.Click, AddressOf ButtonProcess_Click
        AddHandler ButtonExit.Click, AddressOf ButtonExit_Click
    End Sub

    ''' <summary>
    ''' FixUnicode runs with no argument in Load and with False here; keep the two calls paired.
    ''' </summary>
    Private Sub MonthEndReportForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        FixUnicode(False)
    End Sub

    Private Sub MonthEndReportForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Close()
        End Select
    End Sub

    Private Sub MonthEndReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call FixUnicode()
        Call Load_Cbo_Thang(MonthComboEditor)
    End Sub
End Class
