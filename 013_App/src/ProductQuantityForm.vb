Public NotInheritable Class ProductQuantityForm

#Region "Khai bao bien"
    Private sql_con As SqlClient.SqlConnection
    Private da_dmtp As SqlClient.SqlDataAdapter
    Private dt_dmtp As DataTable
    Private dt_KieuGiay As DataTable
    Dim Ma_Ct, ma_hopdong, Ma_ThanhPham, Ma_doitacgiacong, lGiaidoan, lthang, lsohopdong As String
    Dim nam As String
    Dim SoLuong, DonGia, ThanhTien As Double
    Dim sGiaidoan As Integer
    Dim lNgayhopdong As DateTime
    Dim File_abc As String
    Dim lMa_ct, lMadvcs, lTPCHN, lDonViQuanLy, lNamLamViec As String
    Dim sbieu_thue As DataTable
#End Region

    ''' <summary>
    ''' Handlers are attached here rather than by Handles clauses, so adding a Handles clause for
    ''' any of these events as well would run that handler twice per event.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must stay after InitializeComponent, which creates these controls; before it they
        ' are Nothing and AddHandler would throw.
        AddHandler ProductGrid.KeyDown, AddressOf ProductGrid_KeyDown
        AddHandler QuantityEdit.EditValueChanged, AddressOf QuantityEdit_EditValueChanged
        AddHandler QuantityEdit.KeyDown, AddressOf QuantityEdit_KeyDown
        AddHandler NextButton.Click, AddressOf NextButton_Click
        AddHandler SaveButton.Click, AddressOf SaveButton_Click
        AddHandler ExitButton.Click, AddressOf ExitButton_Click
        AddHandler AmountEdit.KeyDown, AddressOf AmountEdit_KeyDown
        AddHandler PriceEdit.KeyDown, AddressOf PriceEdit_KeyDown
        AddHandler TargetCodeLookUp.KeyDown, AddressOf TargetCodeLookUp_KeyDown
        AddHandler ProductCodeLookUp.KeyDown, AddressOf ProductCodeLookUp_KeyDown
        AddHandler ProductCodeLookUp.Enter, AddressOf ProductCodeLookUp_Enter
        AddHandler ContractDateEdit.KeyDown, AddressOf ContractDateEdit_KeyDown
        AddHandler CustomerCodeLookUp.KeyDown, AddressOf CustomerCodeLookUp_KeyDown
        AddHandler ContractNumberLookUp.KeyDown, AddressOf ContractNumberLookUp_KeyDown
    End Sub

End Class
