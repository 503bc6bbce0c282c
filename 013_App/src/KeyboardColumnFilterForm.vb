Imports DevExpress.XtraEditors
Public NotInheritable Class KeyboardColumnFilterForm
    Public Sub New()
        InitializeComponent()
        ' Wiring must follow InitializeComponent, which creates these controls.
        AddHandler Me.Load, AddressOf frmFilterDate_Load
        ' This form also handles its own KeyDown, besides each editor's.
        AddHandler Me.KeyDown, AddressOf frmFilterDate_KeyDown
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub
End Class
