Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient


Public NotInheritable Class PrintReportForm

    Dim cnSQl As SqlConnection
    Dim CmdSQL As SqlCommand

    Dim sTen_Form As String

    Dim sTag_Name_Loai_Tien As String
    Dim sTag_Name_Ngon_Ngu As String
    Dim sTag_Name_Mau_In As String
    Dim sTag_Name_Ma_Tk As String

    Dim sTag_Name_Ma_Dt As String
    Dim sTag_Name_Ma_Ct As String
    Dim sTen_Db_Dang_Ket_Noi As String
    Dim sTen_Server_Dang_Ket_Noi As String
    Dim soTam As String
    Dim stb As String
    Dim dont As String
    Dim chon_In As Long


    Dim no11 As Double
    Dim no211 As Double
    Dim no212 As Double
    Dim no2111 As Double
    Dim no2112 As Double
    Dim ck11 As Double
    Dim ck211 As Double
    Dim ck212 As Double
    Dim ck2111 As Double
    Dim ck2112 As Double
    Dim duno_dauky As Double
    Dim duno_cuoiky As Double
    Dim denngay As Date
    Dim tungay As Date
    Dim tuthangnam As Date
    Dim psi As String
    Dim Pso As String
    Dim pso1 As String
    Dim xlapp1 As Microsoft.Office.Interop.Excel.Application


#Region "INIT FORM PROCESS"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler TxtNgayIn.KeyDown, AddressOf TxtNgayIn_KeyDown
        AddHandler TxtDenNgay.KeyDown, AddressOf TxtDenNgay_KeyDown
        AddHandler TxtThang.SelectedIndexChanged, AddressOf TxtThang_SelectedIndexChanged
        AddHandler TxtThang.KeyDown, AddressOf TxtThang_KeyDown
        AddHandler TxtTuNgay.KeyDown, AddressOf TxtTuNgay_KeyDown
        AddHandler Cmd_Thoat.Click, AddressOf Cmd_Thoat_Click
        AddHandler CmdIn.Click, AddressOf CmdIn_Click
        AddHandler TxtMatk.KeyDown, AddressOf TxtMatk_KeyDown
        AddHandler TxtMadtpn.KeyDown, AddressOf TxtMadtpn_KeyDown
        AddHandler TxtMaCt.KeyDown, AddressOf TxtMaCt_KeyDown
    End Sub

    Private Sub Events_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Delete_Me(Me)
    End Sub 'Form_Closed


#End Region

#Region " Khai b?o bi?n"
    ''' <summary>
    ''' Shared by every instance of this form. Weak references let a closed form be collected even
    ''' if its entry was never removed from the list.
    ''' </summary>
    Private Shared oForm_List As New List(Of WeakReference)
#End Region

#Region " DELCARE COMMON-FUNCTION "
    Private Sub Delete_Me(ByVal Current_Form As Form)
        delete_Instance_Form(oForm_List, Current_Form)
    End Sub 'delete_Me

#End Region

#Region " Event Form "


    Private Sub New_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Registers this instance in the shared list. The FormClosed handler removes it again, so
        ' the two calls must stay paired.
        add_Instance_Form(oForm_List, Me)

        Me.Tag = sTen_Form

        'Lay du lieu len comno
        Ham.Get_Mau_Bao_Cao(Me.OptNgonNgu)
        Ham.Get_Mau_In(Me.OptMauIn)
        Ham.Get_Kieu_Mot_Nhieu(Me.OptKieuMotNhieu)

        DM.ccBase.SetDataBindingKhachHang(TxtMaCtView)
        DM.ccBase.SetDataBindingKhachHang(TxtMatkView)

        DM.ccBase.SetDataBindingThcp(TxtMadtpnView)


        ' Day comes first, with two-digit day and month and a four-digit year.
        TxtNgayIn.Text = Date.Now.ToString("dd/MM/yyyy")


        Me.Cmd_Thoat.Select()

        ' These three lookups run on thread-pool threads, so Load returns before they finish, and
        ' they complete in no fixed order. Code that runs right after Load must not expect
        ' TxtMaCt, TxtMadtpn or TxtMatk to hold data yet.
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("DON_VI", TxtMaCt, {}, {"TEN_DON_VI"}, 0, 0, 400))
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("DTPN", TxtMadtpn, {}, {"TEN_DTPN"}, 0, 0, 400))
        System.Threading.ThreadPool.QueueUserWorkItem(Sub() Call DM.ccBase.ccCreateTableLookup("TK", TxtMatk, {}, {"TEN_TK"}, 0, 0, 500))

        Dim PQ As New PhamQuyen
    End Sub

#End Region

End Class
