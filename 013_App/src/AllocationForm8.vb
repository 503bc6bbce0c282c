Imports System.Data.SqlClient
Imports System.Windows.Forms

Public NotInheritable Class AllocationForm8
    Dim Sqladapter As SqlDataAdapter
    Dim DtTableList As DataTable
    Dim Kt_Close As Boolean

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first because it creates these controls; attaching handlers
        ' earlier would dereference Nothing fields and throw.
        AddHandler Load, AddressOf rh_HamKhoiTao
        AddHandler ProgressBar.Enter, AddressOf ProgressBar_Enter
        AddHandler MonthCombo.KeyDown, AddressOf MonthCombo_KeyDown
        AddHandler CloseButton.Click, AddressOf CloseButton_Click
        AddHandler Cmd_Xuly.Click, AddressOf Cmd_Xuly_Click
        AddHandler DebitAccountEdit.KeyDown, AddressOf DebitAccountEdit_KeyDown
        AddHandler CreditAccountEdit.KeyDown, AddressOf CreditAccountEdit_KeyDown
    End Sub
End Class
