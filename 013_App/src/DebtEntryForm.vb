Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Public NotInheritable Class DebtEntryForm
    Dim cnSQL As SqlConnection
    Dim DmSQL As SqlDataAdapter
    Dim Ds As DataTable
    Dim Row As Integer
    Dim Mact As String
    Dim MaSp As String
    Dim MaDai As String
    Dim Des As String
    Dim Sum_TONG As Double
    Dim Sum_SXC As Double
    Dim Sum_NVL As Double
    Dim Sum_NC As Double
    Dim Sua As Boolean

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent creates the controls. Adding a
        ' Handles clause to any of these methods would make it run twice per event.
        AddHandler CmdNextDt.Click, AddressOf CmdNextDt_Click
        AddHandler CmdSave.Click, AddressOf CmdSave_Click
        AddHandler CmdExit.Click, AddressOf CmdExit_Click
        AddHandler TargetLookUp.KeyDown, AddressOf TargetLookUp_KeyDown
        AddHandler StageLookUp.KeyDown, AddressOf StageLookUp_KeyDown
        AddHandler DdDnNlEdit.KeyDown, AddressOf DdDnNlEdit_KeyDown
        ' This edit has two handlers. KeyDown and EditValueChanged fire independently, so either
        ' can run without the other.
        AddHandler DdDnNlEdit.EditValueChanged, AddressOf DdDnNlEdit_EditValueChanged
        AddHandler CmdThemDTPN.Click, AddressOf CmdThemDTPN_Click
        AddHandler CmdRefresh.Click, AddressOf CmdRefresh_Click
        AddHandler DebtGrid.KeyDown, AddressOf DebtGrid_KeyDown
        AddHandler DdDnTongEdit.KeyDown, AddressOf DdDnTongEdit_KeyDown
        AddHandler DdDnSxcEdit.KeyDown, AddressOf DdDnSxcEdit_KeyDown
        AddHandler DdDnNcEdit.KeyDown, AddressOf DdDnNcEdit_KeyDown
    End Sub
End Class
