Imports DevExpress.XtraEditors
Public NotInheritable Class ColumnFilterForm2
    Dim str_Caption As String
    Dim _str_FilterName As String
    Dim _Table_Name As String
    Dim str_FilterCond As String
    Dim FilterString As String
    Dim str_DataType As String
    Dim str_width As Integer

    Public Sub New()
        InitializeComponent()
        ' Handlers are attached only after InitializeComponent because the controls are Nothing
        ' before it. Adding a Handles clause as well would run a handler twice.
        AddHandler Me.Load, AddressOf frmFilterNormal_Load
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub
End Class
