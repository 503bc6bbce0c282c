Imports System.Data.SqlClient
Imports ADODB
Imports System.Resources

Public NotInheritable Class DebtBalanceForm
    Dim IxravexConnection As SqlConnection
    Private DA As SqlDataAdapter
    Private DT As DataTable

    Dim SelectMa_dt As Integer
    Dim SelectMa_tk As Integer
    Dim L_Ma_dtpn As String
    Dim L_MA_TK As String
    Dim L_tenTK As String

    Dim l_tkonco As Double
    Dim l_tkonno As Double
    Dim l_tkco As Double
    Dim l_tkno As Double
    Dim l_XLDL As Boolean

    ''' <summary>
    ''' Under Just My Code the debugger steps over this constructor, including the handler wiring
    ''' below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' AddHandler dereferences the controls that InitializeComponent creates, so all wiring
        ' must stay after that call or it throws a NullReferenceException.
        AddHandler Me.FormClosing, AddressOf DebtBalanceForm_FormClosing
        AddHandler Me.Load, AddressOf DebtBalanceForm_Load
        ' Each handler is attached once here; attaching the same one again elsewhere would make it
        ' run twice per event.
        AddHandler UsdDebtEdit.KeyDown, AddressOf UsdDebtEdit_KeyDown
        AddHandler UsdDebtEdit.Enter, AddressOf UsdDebtEdit_Enter
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler CmdThoat.Click, AddressOf CmdThoat_Click
        AddHandler CheckGrid.KeyDown, AddressOf CheckGrid_KeyDown
        AddHandler PartnerLookUp.KeyDown, AddressOf PartnerLookUp_KeyDown
        AddHandler txt_UsdDuCo.KeyDown, AddressOf txt_UsdDuCo_KeyDown
        AddHandler txt_UsdDuCo.Enter, AddressOf txt_UsdDuCo_Enter
        AddHandler AccountLookUp.KeyDown, AddressOf AccountLookUp_KeyDown
        AddHandler VndCreditEdit.KeyDown, AddressOf VndCreditEdit_KeyDown
        AddHandler VndCreditEdit.Enter, AddressOf VndCreditEdit_Enter
        AddHandler VndDebtEdit.KeyDown, AddressOf VndDebtEdit_KeyDown
        AddHandler VndDebtEdit.Enter, AddressOf VndDebtEdit_Enter
        AddHandler HideUsdCheck.CheckedChanged, AddressOf HideUsdCheck_CheckedChanged
        AddHandler AddPartnerButton.Click, AddressOf AddPartnerButton_Click
        AddHandler RefreshButton.Click, AddressOf RefreshButton_Click
    End Sub
End Class
