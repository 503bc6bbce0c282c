' Shows and saves four customer settings kept as rows of HT_ThietLap. One connection is made on
' load, shared by loading and saving, and disposed when the form closes.
Imports System.Data.SqlClient

Public NotInheritable Class CustomerInfoForm

    Dim Cn As SqlConnection
    Dim Cm As SqlCommand

    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Parallel to Boxes(): index i pairs a setting key with its text box, so the two orders must
    ''' match.
    ''' </summary>
    Private ReadOnly InfoKeys As String() = {"KH_TEN", "KH_DIEN_THOAI", "KH_NV_CAI", "KH_NGAY_CAI"}

    Private Function Boxes() As DevExpress.XtraEditors.TextEdit()
        Return {TxtCustomerName, TxtPhone, TxtInstaller, TxtInstallDate}
    End Function

    ''' <summary>The customer's information kept in the database's settings (HT_ThietLap).</summary>
    Private Sub CustomerInfoForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Cn = NewConnection()
        For i = 0 To InfoKeys.Length - 1
            Cm = New SqlCommand("SELECT Gia_Tri FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0", Cn)
            Cm.Parameters.AddWithValue("@p0", InfoKeys(i))
            ' A key with no row gives Nothing, shown as an empty box.
            Boxes()(i).Text = CStr(If(Cm.ExecuteScalar(), ""))
        Next
    End Sub

    ''' <summary>Keeps what is shown; the customer's name may not be empty.</summary>
    Private Sub CmdView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdView.Click
        ' Only the name is required; the other fields may be saved empty.
        If TxtCustomerName.Text.Trim() = "" Then MsgBox("Chưa nhập tên khách hàng.", MsgBoxStyle.Exclamation) : TxtCustomerName.Focus() : Return
        For i = 0 To InfoKeys.Length - 1
            ' Delete then insert, in one batch, leaves each key with exactly one row whether or
            ' not it existed before.
            Cm = New SqlCommand("DELETE FROM HT_ThietLap WHERE Ma_Thiet_Lap = @p0; INSERT INTO HT_ThietLap (Ma_Thiet_Lap, Gia_Tri) VALUES (@p0, @p1)", Cn)
            Cm.Parameters.AddWithValue("@p0", InfoKeys(i)) : Cm.Parameters.AddWithValue("@p1", Boxes()(i).Text.Trim())
            Cm.ExecuteNonQuery()
        Next
        MsgBox("Đã cập nhật thông tin khách hàng.", MsgBoxStyle.Information)
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CmdExit.Click
        Close()
    End Sub

    Private Sub CustomerInfoForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Cn.Dispose()
    End Sub
End Class
