' Runs a cost allocation over the dates picked on the form. Choosing a month fills the from and to
' dates. The OK button passes those dates, a flag array picked by the allocation type and the
' progress bar to PbRange.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports clsKyHieu
Imports DevExpress.XtraEditors.Repository
Public NotInheritable Class AllocationForm6
    Dim Condb As SqlConnection
    Dim Cmd As SqlCommand
    Dim Loai As Integer

    Public Sub New()
        InitializeComponent()
        AddHandler CmdOk.Click, AddressOf CmdOk_Click
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs)
        Close()
    End Sub

    Private Sub txt_thang_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txt_thang.SelectedIndexChanged
        AccSetMonth(txt_thang, FromDateEdit, ToDateEdit)
    End Sub

    ''' <summary>Allocates the costs of the dates chosen: 622 and 627 by 621, or every account carried per costing object.</summary>
    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As EventArgs)
        Loai = AllocationRadioGroup.SelectedIndex
        ' Allocation type index 0 sends {0, 1, 1}; every other index sends {0, 0, 0}.
        Dim s = PbRange(FromDateEdit, ToDateEdit, If(Loai = 0, {0, 1, 1}, {0, 0, 0}), True, ProgressBar)
        ' An empty result keeps the label's previous text.
        If s <> "" Then LabelControl1.Text = s
        ' Month runs 1 to 12 and SelectedIndex starts at 0, so month 3 selects index 2. If the
        ' index changes, the dates are reset through txt_thang_SelectedIndexChanged.
        txt_thang.SelectedIndex = G.Von_bang_ngay.Month - 1
    End Sub
End Class
