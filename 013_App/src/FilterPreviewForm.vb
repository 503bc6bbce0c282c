Public NotInheritable Class FilterPreviewForm
    Private _Tablename As String
    Private _ColumnName As String
    Private _CodeName As String
    Private _stringcondition As String
    Private str_FilterCond As String
    Private _str_FilterName As String

    Public Sub New()
        InitializeComponent()
        ' Each AddHandler call must stay after InitializeComponent. Calling AddHandler again for
        ' the same event would run that handler twice per event.
        AddHandler Me.Load, AddressOf frmFilter_nhieugiatri_Load
        AddHandler LocationEdit.KeyDown, AddressOf LocationEdit_KeyDown
        AddHandler LocationEdit.EditValueChanged, AddressOf LocationEdit_EditValueChanged
        AddHandler SecondValueEdit.KeyDown, AddressOf SecondValueEdit_KeyDown
        AddHandler FirstValueEdit.KeyDown, AddressOf FirstValueEdit_KeyDown
        AddHandler MethodList.KeyDown, AddressOf MethodList_KeyDown
    End Sub
End Class
