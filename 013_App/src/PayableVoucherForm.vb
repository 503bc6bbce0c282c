Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository

''' <summary>
''' Partial with the designer file, which supplies the XtraForm base and the controls;
''' NotInheritable covers both parts.
''' </summary>
Public NotInheritable Class PayableVoucherForm

#Region " Windows Form Designer generated code "

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ''add any initialization after the InitializeComponent() call
        AddHandler Me.FormClosing, AddressOf PayableVoucherForm_FormClosing
        ' These handlers must stay after InitializeComponent, because the controls are Nothing
        ' until it creates them. A Handles clause on the same event would make its handler run
        ' twice.
        AddHandler Me.Load, AddressOf PayableVoucherForm_Load
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler DetailGrid.KeyDown, AddressOf DetailGrid_KeyDown
        AddHandler CategoryLookup.KeyDown, AddressOf CategoryLookup_KeyDown
        AddHandler DeleteWaitEdit.KeyDown, AddressOf DeleteWaitEdit_KeyDown
        AddHandler DeleteWaitEdit.Enter, AddressOf DeleteWaitEdit_Enter
        AddHandler EditWaitEdit.KeyDown, AddressOf EditWaitEdit_KeyDown
        AddHandler EditWaitEdit.Enter, AddressOf EditWaitEdit_Enter
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler UserCombo.KeyDown, AddressOf UserCombo_KeyDown

    End Sub


#End Region
#Region "Khai bao bien khu vuc lam viec"
    Private cnndct As SqlConnection
#End Region
#Region "Cac bien khu vuc cai dat tuy chon"
    Dim daKTCTu As SqlDataAdapter
    Dim dtKTCTu As DataTable
    ''' <summary>
    ''' Until assigned, this Integer is 0, the String fields below are Nothing and the Boolean is
    ''' False.
    ''' </summary>
    Dim lbIDCTu As Integer
    Dim sMa_ctCTu As String
    Dim sMa_KTCTu As String
    Dim sTKNCTu As String
    Dim sTKCoCTu As String
    Dim sMa_goc_ttCTu As String
    Dim iKey_PTCTu As Boolean
#End Region
#Region "Cac bien khu vuc ham dung chung"
    Dim dtLMoi As System.Data.DataTable
    Dim daLMoi As SqlDataAdapter
    Dim dtFind As System.Data.DataTable
#End Region
End Class
