Imports DevExpress.XtraGrid.Views

''' <summary>
''' The designer part of this partial class declares the controls that the constructor below wires
''' to their handlers.
''' </summary>
Public NotInheritable Class DebtPaymentForm
    Dim Conn As SqlClient.SqlConnection
    Dim daDm As SqlClient.SqlDataAdapter
    Dim dtDm As DataTable
    Dim vitri_usd As Integer
    Dim vitri_vnd As Integer
    Dim Usd_vnd As String
    Dim usdtienao As String
    Dim Usd_vnd_ao As String
    Dim DM_ao As String
    Dim DM As String
    Dim CACH_AN_CKU As String
    Dim Loaisr As String
    Dim dbldunousd As Double
    Dim dbldunovnd As Double
    Dim dblducosvnd As Double
    Dim dblducosusd As Double
    Dim An_Usd_vnd_ao As Boolean
    Dim ngaylam As Date
    Dim ngaythang As Date

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run before these lines because it creates the controls.
        ' AddHandler on a control that is still Nothing throws NullReferenceException.
        AddHandler MyBase.FormClosing, AddressOf DebtPaymentForm_FormClosing
        AddHandler MyBase.Load, AddressOf DebtPaymentForm_Load
        ' Each handler is attached only here. Adding a Handles clause to the same method would
        ' make it run twice per event.
        AddHandler UsdDuNoEdit.KeyDown, AddressOf UsdDuNoEdit_KeyDown
        AddHandler UsdDuNoEdit.EditValueChanged, AddressOf UsdDuNoEdit_EditValueChanged
        AddHandler NextDtButton.Click, AddressOf NextDtButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler InvoiceGrid.KeyDown, AddressOf InvoiceGrid_KeyDown
        AddHandler PaymentCodeLookUp.KeyDown, AddressOf PaymentCodeLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.EditValueChanged, AddressOf txt_UsdDuCo_EditValueChanged
        AddHandler AccountCodeLookUp.KeyDown, AddressOf AccountCodeLookUp_KeyDown
        AddHandler VndDuCoEdit.KeyDown, AddressOf VndDuCoEdit_KeyDown
        AddHandler VndDuCoEdit.EditValueChanged, AddressOf VndDuCoEdit_EditValueChanged
        AddHandler VndDuNoEdit.KeyDown, AddressOf VndDuNoEdit_KeyDown
        AddHandler VndDuNoEdit.EditValueChanged, AddressOf VndDuNoEdit_EditValueChanged
        AddHandler UsdAccountCheck.CheckedChanged, AddressOf UsdAccountCheck_CheckedChanged
        AddHandler NgayHdEdit.KeyDown, AddressOf NgayHdEdit_KeyDown
        AddHandler SrHdEdit.KeyDown, AddressOf SrHdEdit_KeyDown
        AddHandler SoHdEdit.KeyDown, AddressOf SoHdEdit_KeyDown
        AddHandler NgayDaoHanEdit.KeyDown, AddressOf NgayDaoHanEdit_KeyDown
        AddHandler CmdListFres.Click, AddressOf CmdListFres_Click
        AddHandler AddDtpnButton.Click, AddressOf AddDtpnButton_Click
    End Sub
End Class
