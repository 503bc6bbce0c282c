Imports System.Data.SqlClient

Public NotInheritable Class DebtMatchForm
    '=========Khai bao bien toan cuc cua form=================

    Dim Conn As SqlConnection
    Dim Da As SqlDataAdapter
    Dim Dt As DataTable
    Dim vitri As Integer

    Dim sRow As Integer
    ''' <summary>
    ''' Until something assigns them, these string fields hold Nothing, not an empty string.
    ''' </summary>
    Dim Masothue As String
    Dim Magocdtpn As String
    Dim Madtpn As String
    Dim Matk_i_ct As String
    Dim Matk_i As String
    ''' <summary>
    ''' These amounts start at zero until assigned.
    ''' </summary>
    Dim UsdDuNo_Dtpn As Double
    Dim USDDuNo_ct As Double
    Dim UsdDuCo_dtpn As Double
    Dim UsdDuCo_ct As Double

    ''' <summary>
    ''' Starts as False until set.
    ''' </summary>
    Dim SaveMode As Boolean

    Public Sub New()
        InitializeComponent()

        ' These handlers must be added after InitializeComponent, because the controls are Nothing
        ' before it runs and AddHandler on them would throw. A handler added a second time runs
        ' twice for each event.
        AddHandler MyBase.FormClosing, AddressOf DebtMatchForm_FormClosing
        AddHandler MyBase.Load, AddressOf DebtMatchForm_Load
        AddHandler UsdDebtNoEdit.KeyDown, AddressOf UsdDebtNoEdit_KeyDown
        AddHandler UsdDebtNoEdit.EditValueChanged, AddressOf UsdDebtNoEdit_EditValueChanged
        AddHandler NextDetailButton.Click, AddressOf NextDetailButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler PartnerCodeLookUp.KeyDown, AddressOf PartnerCodeLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.EditValueChanged, AddressOf txt_UsdDuCo_EditValueChanged
        AddHandler AccountCodeLookUp.KeyDown, AddressOf AccountCodeLookUp_KeyDown
        AddHandler VendorCreditCoEdit.KeyDown, AddressOf VendorCreditCoEdit_KeyDown
        AddHandler VendorCreditCoEdit.EditValueChanged, AddressOf VendorCreditCoEdit_EditValueChanged
        AddHandler VendorDebtNoEdit.KeyDown, AddressOf VendorDebtNoEdit_KeyDown
        AddHandler VendorDebtNoEdit.EditValueChanged, AddressOf VendorDebtNoEdit_EditValueChanged
        AddHandler HideUsdCheck.CheckedChanged, AddressOf HideUsdCheck_CheckedChanged
        AddHandler DocumentCodeLookUp.KeyDown, AddressOf DocumentCodeLookUp_KeyDown
        AddHandler AddDocumentButton.Click, AddressOf AddDocumentButton_Click
        AddHandler AddPartnerButton.Click, AddressOf AddPartnerButton_Click
        AddHandler ListButton.Click, AddressOf ListButton_Click
    End Sub

End Class
