Imports ADODB
Imports Infragistics.Win
Partial Public Class VoucherProcessingForm
    ''' <summary>
    ''' The connection and recordsets are form-level, so all handlers of this instance share the
    ''' same ones.
    ''' </summary>
    Private ketnoi_Dvi As ADODB.Connection
    Private psotk_no As Double
    Private psotk_no_nt As Double
    Private psotk_co As Double
    Private psotk_co_nt As Double
    Private matk_no As String
    Private LoaiTK As String
    Private Madtpnco As String
    Private madtpnno As String
    Private matk_co As String
    Private LoaiCT As String
    Dim r1 As Recordset
    Dim r3 As Recordset

    Private ma_quy As String
    ''' <summary>
    ''' Handlers follow InitializeComponent because the controls are Nothing until it runs, and
    ''' AddHandler on Nothing would throw.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.FormClosed, AddressOf VoucherProcessingForm_FormClosed
        AddHandler Me.KeyDown, AddressOf VoucherProcessingForm_KeyDown
        AddHandler Me.Load, AddressOf VoucherProcessingForm_Load
        AddHandler TxtMadtpnCo.KeyDown, AddressOf TxtMadtpnCo_KeyDown
        AddHandler TxtMadtpnNo.KeyDown, AddressOf TxtMadtpnNo_KeyDown
        AddHandler TxtMadtpncoPnk.KeyDown, AddressOf TxtMadtpncoPnk_KeyDown
        AddHandler CboThang.SelectedIndexChanged, AddressOf CboThang_SelectedIndexChanged
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CmdXuLy.Click, AddressOf CmdXuLy_Click
    End Sub
   
End Class
